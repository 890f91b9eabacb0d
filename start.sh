#!/usr/bin/env bash
# Builds VALNOTRA and starts it under Mono on the current DISPLAY.
set -euo pipefail
cd "$(dirname "$0")"
bash install.sh
dotnet build src/VALNOTRA.vbproj -nologo -v q
cd src/bin/Debug/net48
MONO_IOMAP=all LANG=it_IT.UTF-8 exec mono VALNOTRA.exe
