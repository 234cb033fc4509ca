#!/bin/sh
# Starts the unit stand-in on TCP 127.0.0.1:<port> (default 300) and links the pseudo-terminal
# /dev/ttyUSB0 to it with socat, so that the program finds the unit on the cable too. The list of
# remote units is on http://127.0.0.1:<port+1>/, and /dev/ttyACM0 is linked to the modem of a data
# call (port+2). It also builds bin/ptyshim.so, which the program needs in LD_PRELOAD to open a
# pseudo-terminal.
# Usage: stubs/device/start.sh [port] [--model M] [--version V] [--serial S] [--memory file]
set -e
cd "$(dirname "$0")"
port=${1:-300}
[ $# -gt 0 ] && shift
dotnet build -o bin/run >/dev/null
gcc -shared -fPIC -o bin/ptyshim.so ptyshim.c -ldl
mono bin/run/Device.exe "$port" "$@" &
sleep 2
socat pty,link=/dev/ttyUSB0,raw,echo=0 tcp:127.0.0.1:"$port" &
socat pty,link=/dev/ttyACM0,raw,echo=0 tcp:127.0.0.1:$((port + 2)) &
wait
