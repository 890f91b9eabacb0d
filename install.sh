#!/usr/bin/env bash
# Installs the Debian packages VALNOTRA needs to build, run and be tested under Mono, the
# it_IT.UTF-8 locale it runs in, the printer it prints to (CUPS with the cups-pdf printer "PDF";
# the PDF lands in the user's ~/PDF, pdftotext reads it) and the serial port stand-in's library.
# Does nothing for what is already there.
set -euo pipefail
need=""
for p in mono-complete xvfb xauth locales cups printer-driver-cups-pdf poppler-utils python3-pyftpdlib socat gcc; do
  dpkg -s "$p" >/dev/null 2>&1 || need="$need $p"
done
if [ -n "$need" ]; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq $need >/dev/null
fi
if ! locale -a | grep -qix 'it_IT.utf8'; then
  sed -i 's/^# *it_IT.UTF-8/it_IT.UTF-8/' /etc/locale.gen
  locale-gen >/dev/null
fi
if ! lpstat -r | grep -q 'scheduler is running'; then
  cupsd
  for i in $(seq 20); do lpstat -r | grep -q 'scheduler is running' && break; sleep 0.5; done
fi
if ! lpstat -p PDF >/dev/null 2>&1; then
  lpadmin -p PDF -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd -E 2>/dev/null
  lpadmin -d PDF
fi
mkdir -p stubs/SerialPort/bin
[ stubs/SerialPort/bin/libptyioctl.so -nt stubs/SerialPort/ptyioctl.c ] ||
  gcc -shared -fPIC -O2 -o stubs/SerialPort/bin/libptyioctl.so stubs/SerialPort/ptyioctl.c -ldl
