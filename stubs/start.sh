#!/bin/bash
# Starts one tool against the board stand-in, in the current folder (the tool reads and writes
# its files there):   bash <checkout>/stubs/start.sh 001|002|003
# It builds the tool and the stand-ins, links a pseudo-terminal as COM5 here with the board on its
# other end (the board's stderr shows each command the tool sends), starts the tool with
# MONO_IOMAP=all and the modem-line library, and ends the board when the tool closes.
set -e
root=$(cd "$(dirname "$0")/.." && pwd)
case "$1" in
    001) project=001_GlobalI2CFM3/src/GlobalI2CFM3; slaves="" ;;
    002) project=002_MB39C031I2C/src/MB39C031I2C; slaves=2E ;;
    003) project=003_S6AP412A413AI2C/src/S6AP412A413AI2C; slaves=2C ;;
    *) echo "usage: $0 001|002|003" >&2; exit 2 ;;
esac
dotnet build -nologo -v q "$root/stubs/board/Board.vbproj" >&2
dotnet build -nologo -v q "$root/$project.vbproj" >&2

socat pty,raw,echo=0,link=COM5 EXEC:"mono $root/stubs/board/bin/Debug/net48/Board.exe${slaves:+ $slaves}" &
board=$!
trap 'kill $board 2>/dev/null' EXIT
while [ ! -e COM5 ]; do sleep 0.1; done

MONO_IOMAP=all LD_PRELOAD="$root/stubs/board/bin/modemlines.so" mono "$root/$(dirname $project)/bin/Debug/net48/$(basename $project).exe"
