#!/bin/bash
# Starts the device stand-in on a pseudo-terminal pair and prints the port the program opens.
# Usage: bash stubs/device.sh [LINK]
#   LINK is the program's end (default /tmp/hat360-port); the stand-in opens LINK.dev.
# Runs until killed; then stops socat and the stand-in.
set -e
here=$(cd "$(dirname "$0")" && pwd)
link=${1:-/tmp/hat360-port}
shim=$here/bin/ptyshim.so
exe=$here/DeviceStandIn/bin/Debug/net48/DeviceStandIn.exe

if [ ! -f "$shim" ] || [ "$here/ptyshim.c" -nt "$shim" ]; then
    mkdir -p "$here/bin"
    gcc -shared -fPIC -O2 -o "$shim" "$here/ptyshim.c" -ldl
fi
if [ ! -f "$exe" ] || [ "$here/DeviceStandIn/Program.vb" -nt "$exe" ] || [ "$here/DeviceStandIn/DeviceStandIn.vbproj" -nt "$exe" ]; then
    dotnet build "$here/DeviceStandIn/DeviceStandIn.vbproj" -nologo -v q -clp:ErrorsOnly >&2
fi

trap 'kill $(jobs -p) 2>/dev/null; wait' EXIT
trap 'exit 143' TERM INT HUP

rm -f "$link" "$link.dev"
socat pty,raw,echo=0,link="$link" pty,raw,echo=0,link="$link.dev" &
socat_pid=$!
until [ -e "$link" ] && [ -e "$link.dev" ]; do
    kill -0 $socat_pid
    sleep 0.1
done
echo "$link"
LD_PRELOAD=$shim mono "$exe" "$link.dev" "$here/registers.txt" &
stand_in_pid=$!
# Ends when socat or the stand-in ends, or when the process named by HAT360_OWNER_PID (the tests
# set it) is gone.
while kill -0 $socat_pid $stand_in_pid 2>/dev/null && { [ -z "${HAT360_OWNER_PID:-}" ] || kill -0 "$HAT360_OWNER_PID" 2>/dev/null; }; do
    sleep 0.5 &
    wait $!
done
