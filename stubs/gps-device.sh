#!/usr/bin/env bash
# Stand-in for a GPS, ECDIS or AIS receiver on a serial port (no receiver here).
# It makes a pseudo-terminal pair with socat, one end under a serial port name that Mono's
# SerialPort.GetPortNames lists, and writes each line of a sentence file to the other end,
# ending in CRLF, one line every GPS_PACE seconds (default 1), over and over until stopped.
# With "-" for the file it sends the lines of standard input once, as they come.
# It also builds ptyioctl.c (LD_PRELOAD), which the program needs to open the port.
#
#   bash stubs/gps-device.sh SENTENCES [PORT]   PORT defaults to /dev/ttyUSB0
#   bash stubs/gps-device.sh --build            only builds stubs/bin/libptyioctl.so
set -euo pipefail
here=$(cd "$(dirname "$0")" && pwd)
lib=$here/bin/libptyioctl.so
mkdir -p "$here/bin"
[ "$lib" -nt "$here/ptyioctl.c" ] || gcc -shared -fPIC -O2 -o "$lib" "$here/ptyioctl.c" -ldl
[ "${1:-}" = --build ] && exit 0

sentences=${1:?usage: gps-device.sh SENTENCES [PORT]}
port=${2:-/dev/ttyUSB0}
feed=/tmp/$(basename "$port").in
socat pty,raw,echo=0,link="$port" pty,raw,echo=0,link="$feed" &
socat_pid=$!
trap 'kill $socat_pid 2>/dev/null; rm -f "$port" "$feed"' EXIT
while [ ! -e "$port" ] || [ ! -e "$feed" ]; do sleep 0.1; done
echo "$port is ready; start the program with LD_PRELOAD=$lib" >&2

exec 3>"$feed"
send() {
    while IFS= read -r line || [ -n "$line" ]; do
        [ -n "${line%$'\r'}" ] && printf '%s\r\n' "${line%$'\r'}" >&3
        sleep "${GPS_PACE:-1}"
    done
}
if [ "$sentences" = - ]; then send; else while true; do send < "$sentences"; done; fi
