#!/usr/bin/env bash
# Starts the hygrometer stand-in (stubs/Device, not the device itself) on a pseudo-terminal linked
# as /dev/ttyUSB0, playing the readings file given. First builds it and the ioctl shim
# stubs/bin/ptyioctl.so, which mono needs through LD_PRELOAD to open that pseudo-terminal as a
# serial port. A stand-in already running there is stopped first.
# Usage: bash stubs/device.sh READINGS   (one reading a line: temperature, unit letter, RH)
#        bash stubs/device.sh          (only stops the stand-in)
set -e
here=$(cd "$(dirname "$0")" && pwd)
mkdir -p "$here/bin"
[ "$here/bin/ptyioctl.so" -nt "$here/ptyioctl.c" ] || gcc -shared -fPIC -O2 -o "$here/bin/ptyioctl.so" "$here/ptyioctl.c" -ldl
exe="$here/Device/bin/Debug/net48/Device.exe"
[ "$exe" -nt "$here/Device/Device.vb" ] || dotnet build -nologo -v q "$here/Device" >/dev/null
pkill -f "link=/dev/ttyUSB0" && sleep 0.2 || true
rm -f /dev/ttyUSB0
[ $# -gt 0 ] || exit 0
nohup socat pty,raw,echo=0,link=/dev/ttyUSB0 "EXEC:mono $exe $(realpath "$1")" >/dev/null 2>&1 &
while [ ! -e /dev/ttyUSB0 ]; do sleep 0.1; done
