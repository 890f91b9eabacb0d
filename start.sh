#!/usr/bin/env bash
# Builds VALNOTRA and starts it under Mono on the current DISPLAY, with its stand-ins: the device
# on 127.0.0.1:10001 (F10: Remoto) and the serial port COM1 (F10: Seriale, COM 1) joined to the
# device or, with "bash start.sh modem", to the modem stand-in on 127.0.0.1:10002.
set -euo pipefail
cd "$(dirname "$0")"
bash install.sh
for p in src/VALNOTRA.vbproj stubs/Device/Device.vbproj stubs/Modem/Modem.vbproj; do
  dotnet build "$p" -nologo -v q
done
out=src/bin/Debug/net48
mono stubs/Device/bin/Debug/net48/Device.exe 10001 stubs/Device/bin/Debug/net48/plant.txt &
pids=$!
serial=10001
if [ "${1:-}" = modem ]; then
  mono stubs/Modem/bin/Debug/net48/Modem.exe 10002 &
  pids="$pids $!"
  serial=10002
fi
trap 'kill $pids 2>/dev/null' EXIT
for i in $(seq 50); do (exec 3<>/dev/tcp/127.0.0.1/$serial) 2>/dev/null && break; sleep 0.2; done
bash stubs/SerialPort/com.sh "$out" COM1 $serial &
pids="$pids $!"
preload="$(pwd)/stubs/SerialPort/bin/libptyioctl.so"
cd $out
LD_PRELOAD="$preload" MONO_IOMAP=all LANG=it_IT.UTF-8 mono VALNOTRA.exe
