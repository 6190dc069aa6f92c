#!/bin/sh
# Puts the stand-in DC590 with its CALVERIO board (DC590Board.vb) on /dev/ttyUSB590 through socat,
# building it and the modem-line preload (modemlines.c) first when they are missing or older
# than their sources.
#   dc590.sh             runs the stand-in until Ctrl-C; start the program in another shell with
#                        the LD_PRELOAD it prints.
#   dc590.sh CMD [ARG]   starts the stand-in, runs CMD with the preload, stops the stand-in and
#                        exits with CMD's status (tests, CI).
# DC590_ID sets the ID string in the demo board's EEPROM (default CALVERIO; empty: no board).
set -e
here=$(cd "$(dirname "$0")" && pwd)
exe=$here/bin/Debug/net48/dc590.exe
so=$here/bin/modemlines.so
link=/dev/ttyUSB590

if [ ! -e "$exe" ] || [ "$here/DC590Board.vb" -nt "$exe" ] || [ "$here/dc590.vbproj" -nt "$exe" ]; then
    dotnet build -nologo -v q "$here/dc590.vbproj" >&2
fi
if [ ! -e "$so" ] || [ "$here/modemlines.c" -nt "$so" ]; then
    mkdir -p "$here/bin"
    gcc -shared -fPIC -o "$so" "$here/modemlines.c" -ldl
fi

if [ $# -eq 0 ]; then
    echo "DC590 stand-in on $link. Start the program with LD_PRELOAD=$so" >&2
    exec socat pty,raw,echo=0,link=$link EXEC:"mono $exe"
fi

socat pty,raw,echo=0,link=$link EXEC:"mono $exe" &
pid=$!
trap 'kill $pid 2>/dev/null || true' EXIT
i=0
while [ ! -e $link ] && [ $i -lt 50 ]; do sleep 0.1; i=$((i + 1)); done
set +e
LD_PRELOAD=$so "$@"
