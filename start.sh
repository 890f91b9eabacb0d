#!/usr/bin/env bash
# Builds VALNOTRA and starts it under Mono on the current DISPLAY, with the device stand-in
# listening beside it on 127.0.0.1:10001 (the remote link of F10).
set -euo pipefail
cd "$(dirname "$0")"
bash install.sh
dotnet build src/VALNOTRA.vbproj -nologo -v q
dotnet build stubs/Device/Device.vbproj -nologo -v q
mono stubs/Device/bin/Debug/net48/Device.exe 10001 stubs/Device/bin/Debug/net48/plant.txt &
device=$!
trap 'kill $device 2>/dev/null' EXIT
cd src/bin/Debug/net48
MONO_IOMAP=all LANG=it_IT.UTF-8 mono VALNOTRA.exe
