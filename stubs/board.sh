#!/bin/sh
# Starts the PICAXE board stand-in on a pty that socat links at $1 (default /dev/ttyUSB0).
dir=$(cd "$(dirname "$0")" && pwd)
exec socat pty,raw,echo=0,link="${1:-/dev/ttyUSB0}" EXEC:"mono $dir/bin/Debug/net48/StandIns.exe board"
