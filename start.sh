#!/bin/bash
# Starts the device stand-in and the program; open the printed port in the program.
# Usage: bash start.sh [LINK]   (LINK: port path, default /tmp/hat360-port)
set -euo pipefail
cd "$(dirname "$0")"
root=$(pwd)
link=${1:-/tmp/hat360-port}
exe=HAT360/src/bin/Debug/net48/HAT360.exe

if [ ! -f "$exe" ] || [ -n "$(find PeltaDor/src HAT360/src stubs/USB_HID_HEM.vb -newer "$exe" -type f -not -path '*/bin/*' -not -path '*/obj/*' | head -1)" ]; then
    dotnet build HAT360/src/HAT360.vbproj -nologo -v q -clp:ErrorsOnly
fi

log=$(mktemp)
bash stubs/device.sh "$link" >"$log" &
device_pid=$!
trap 'kill $device_pid 2>/dev/null; wait $device_pid 2>/dev/null; rm -f "$log"' EXIT
until grep -q '^ready$' "$log"; do
    kill -0 $device_pid
    sleep 0.2
done
echo "open port $link"
# The stand-in prints each register write and coil it receives.
tail -n +3 -f "$log" --pid=$device_pid &

LD_PRELOAD=$root/stubs/bin/ptyshim.so MONO_IOMAP=all mono "$exe"
