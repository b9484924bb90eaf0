#!/bin/sh
# Starts the logger stand-in (Logger/Logger.vb) behind a pseudo-terminal linked at /dev/ttyUSB0, or at $1,
# where SerialPort.GetPortNames() lists it. Readings: Logger/werte.txt, or the file $2.
here=$(cd "$(dirname "$0")" && pwd)
exec socat pty,raw,echo=0,link="${1:-/dev/ttyUSB0}" EXEC:"mono $here/Logger/bin/Debug/net48/Logger.exe ${2:-$here/Logger/werte.txt}"
