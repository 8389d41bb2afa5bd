# Sourced by start.sh and tests/run: sets up plain stand-ins for the parts of a Windows desktop the
# program leans on and this machine lacks (the README names them). Needs root for /etc and CUPS.
#  - Registered document programs: the keys .pdf .doc .docx .xls .txt under HKEY_CLASSES_ROOT,
#    which Mono keeps as folders of /etc/mono/registry/ClassesRoot.
#  - A printer: cupsd, with a cups-pdf queue named PDF that writes PDF files into ~/PDF.
#  - The web: stubs/web, started on 127.0.0.1:$WEB_PORT and named by http_proxy; stop_hosts ends it.
#  - The help viewer: stubs/HelpViewer, named by MONO_HELP_VIEWER.
here="$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)"
for key in .pdf .doc .docx .xls .txt; do mkdir -p "/etc/mono/registry/ClassesRoot/$key"; done
if command -v cupsd >/dev/null; then
  pgrep -x cupsd >/dev/null || cupsd
  for try in 1 2 3 4 5 6 7 8 9 10; do lpstat -r 2>/dev/null | grep -q "is running" && break; sleep 1; done
  lpstat -p PDF >/dev/null 2>&1 || { lpadmin -p PDF -E -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd; lpadmin -d PDF; }
fi
dotnet build "$here/web/Web.vbproj" -v q -nologo >/dev/null
dotnet build "$here/HelpViewer/HelpViewer.vbproj" -v q -nologo >/dev/null
WEB_PORT="${WEB_PORT:-8765}"
mono "$here/web/bin/Debug/net48/Web.exe" "$WEB_PORT" &
web_pid=$!
for try in $(seq 50); do (echo >"/dev/tcp/127.0.0.1/$WEB_PORT") 2>/dev/null && break; sleep 0.2; done
export http_proxy="http://127.0.0.1:$WEB_PORT/"
export MONO_HELP_VIEWER="$here/HelpViewer/bin/Debug/net48/HelpViewer.exe"
stop_hosts() { kill "$web_pid" 2>/dev/null || true; }
