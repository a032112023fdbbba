#!/bin/bash
# Stand-in for the measuring device on a serial port. It makes a virtual serial port pair with socat: the
# program opens /tmp/strom-port (the setting cobRS232Port), and this script writes to /tmp/strom-device.
# Each value given, as arguments or one a line on standard input, is sent as the record
# "value;<record number>;;;<value>" ended by CR, 80 records a minute; after the last one that value is sent
# again at the same pace until the script is stopped, which removes the port.
# The program under Mono needs ptyshim.so (built beside Strom.exe) in LD_PRELOAD to open the port.
PORT=/tmp/strom-port
DEVICE=/tmp/strom-device
socat pty,raw,echo=0,link=$PORT pty,raw,echo=0,link=$DEVICE &
SOCAT=$!
trap 'kill $SOCAT 2>/dev/null; wait $SOCAT; rm -f $PORT $DEVICE' EXIT
trap 'exit 0' INT TERM
until [ -e $PORT ] && [ -e $DEVICE ]; do sleep 0.1; done
exec 3>$DEVICE
number=0
send() {
    number=$((number + 1))
    printf 'value;%d;;;%s\r' "$number" "$1" >&3
    last=$1
    sleep 0.75
}
if [ $# -gt 0 ]; then
    for value in "$@"; do send "$value"; done
else
    while read -r value; do send "$value"; done
fi
while [ -n "$last" ]; do send "$last"; done
