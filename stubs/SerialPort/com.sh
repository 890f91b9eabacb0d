#!/usr/bin/env bash
# Stand-in for a serial port: makes FOLDER/COMn a pty that socat joins to a stand-in's TCP port on
# this machine (the device on 10001, the modem on 10002). The program opens COMn from its working
# folder; run it with LD_PRELOAD=stubs/SerialPort/bin/libptyioctl.so (see ptyioctl.c).
#   com.sh FOLDER COMn PORT
exec socat pty,link="$1/$2",raw,echo=0,ignoreeof "TCP:127.0.0.1:$3"
