#!/usr/bin/env bash
# Builds ICS-SAR and starts it under Mono (needs a display), with the stand-ins of stubs/hosts.sh.
# MONO_IOMAP=all lets its paths joined with a backslash work.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build src/ICSSAR.vbproj
source stubs/hosts.sh
trap stop_hosts EXIT
cd src/bin/Debug/net48
MONO_IOMAP=all mono ICSSAR.exe "$@"
