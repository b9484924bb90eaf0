#!/bin/sh
# Starts ZENLEVIK from bin/ as README.md describes: under a copy of Mono's runtime named ZENLEVIK, so that
# its process is listed as ZENLEVIK; with backslash paths mapped (MONO_IOMAP); with a Mono configuration
# that lets the serial port open a pseudo-terminal; and with the explorer.exe stand-in on the PATH.
top=$(cd "$(dirname "$0")" && pwd)
[ -x "$top/bin/ZENLEVIK" ] || cp "$(readlink -f /usr/bin/mono)" "$top/bin/ZENLEVIK"
# Mono sets the modem lines (RTS, DTR) when it opens a serial port, which a pseudo-terminal refuses;
# this maps that one call of Mono's helper library to a harmless one (getpid), so that Open succeeds.
sed 's#<configuration>#<configuration>\n\t<dllmap dll="MonoPosixHelper"><dllentry dll="libc.so.6" name="set_signal" target="getpid"/></dllmap>#' \
  /etc/mono/config > "$top/bin/mono-serial.config"
[ "${1:-}" = --config-only ] && exit 0
export DISPLAY="${DISPLAY:-:99}" MONO_IOMAP=all MONO_CONFIG="$top/bin/mono-serial.config" PATH="$top/stubs/explorer:$PATH"
exec "$top/bin/ZENLEVIK" "$top/bin/ZENLEVIK.exe" "$@"
