#!/usr/bin/env bash
# Starts the stand-ins of the serial line and of the unit (see README): builds the LD_PRELOAD
# library (pty/) and the simulator (Unit/), makes a socat pty pair whose program end is
# $UNIT_PORT (default /dev/ttyUSB0) and whose other end is /tmp/quadato-unit-<name of the port>,
# and runs the simulator on that end in the foreground (type help; quit or Ctrl-C ends both).
# The program then runs with LD_PRELOAD=<this folder>/pty/bin/libptyserial.so.
set -eu
cd "$(dirname "$0")"
unset LD_PRELOAD
PORT=${UNIT_PORT:-/dev/ttyUSB0}
END=/tmp/quadato-unit-$(basename "$PORT")
mkdir -p pty/bin
gcc -shared -fPIC -o pty/bin/libptyserial.so pty/ptyserial.c -ldl
dotnet build Unit/Unit.vbproj -nologo -v q >/dev/null
socat pty,raw,echo=0,link="$PORT" pty,raw,echo=0,link="$END" &
SOCAT=$!
trap 'kill $SOCAT 2>/dev/null' EXIT
while [ ! -e "$PORT" ] || [ ! -e "$END" ]; do sleep 0.1; done
mono Unit/bin/Debug/net48/Unit.exe "$END"
