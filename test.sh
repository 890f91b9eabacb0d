#!/usr/bin/env bash
# Installs what is missing, builds every project and runs the tests under Mono and Xvfb.
set -euo pipefail
cd "$(dirname "$0")"
bash install.sh
dotnet build VALNOTRA.slnx -nologo -v q
root="$(pwd)"
cd tests/VALNOTRA.Tests/bin/Debug/net48
# The tests start from the files a clean checkout has, with settings of their own.
rm -rf Archive Rubrica.csv ImpiantoModem.txt TmpIstructionList.txt
export HOME="$(mktemp -d)" MONO_IOMAP=all LANG=it_IT.UTF-8
export LD_PRELOAD="$root/stubs/SerialPort/bin/libptyioctl.so"
status=0
xvfb-run -a mono xunit.console.exe VALNOTRA.Tests.dll -appdomains denied -noshadow -xml "$HOME/results.xml" || status=$?
total=$(grep -o 'total="[0-9]*"' "$HOME/results.xml" | head -1 | grep -o '[0-9]*' || echo 0)
failed=$(grep -o 'failed="[0-9]*"' "$HOME/results.xml" | head -1 | grep -o '[0-9]*' || echo 0)
echo "$((total - failed)) passed, $failed failed"
exit $status
