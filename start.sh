#!/usr/bin/env bash
# Starts the program against the stand-in transceiver: ./start.sh [MODEL]  (MODEL of the stand-in, default "FT 2000").
# The stand-in's port (printed below, e.g. /dev/ttyUSB0) is the one to pick in the program's port list.
set -euo pipefail
cd "$(dirname "$0")"
exe=zenmeFen/src/bin/Release/net48/zenmeFen.exe
[ -f "$exe" ] || dotnet build zenmeFen.sln -c Release -nologo -v q
eval "$(stubs/radio/radio.sh start "${1:-}")"
stubs/web/web.sh start
stubs/printer/printer.sh
stubs/browser/browser.sh
# The release notes go where the program reads them, its folder under Program Files: /ZenmeFen/ under Mono.
install -D -m 644 "zenmeFen/src/Release notes.txt" "/ZenmeFen/Release notes.txt"
trap 'stubs/radio/radio.sh stop; stubs/web/web.sh stop' EXIT
echo "Stand-in radio ${1:-${RADIO_MODEL:-FT 2000}} on $RADIO_PORT (log $RADIO_LOG)"
export MONO_IOMAP=all
if [ -n "${DISPLAY:-}" ]; then
  LD_PRELOAD=$RADIO_PRELOAD mono "$exe"
else
  xvfb-run -a -s "-screen 0 1600x1200x24" env LD_PRELOAD="$RADIO_PRELOAD" mono "$exe"
fi
