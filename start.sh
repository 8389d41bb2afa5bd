#!/usr/bin/env bash
# Builds ICS-SAR and starts it under Mono (needs a display; MONO_IOMAP=all lets its paths joined
# with a backslash work).
set -euo pipefail
cd "$(dirname "$0")"
dotnet build src/ICSSAR.vbproj
cd src/bin/Debug/net48
MONO_IOMAP=all mono ICSSAR.exe "$@"
