#!/usr/bin/env bash
# Stand-in transceiver on a serial port: starts radio.py behind a socat pseudo-terminal linked as /dev/ttyUSBn.
#   radio.sh start [MODEL]  starts it in the background (MODEL as in radio.py --model, default "FT 2000"; or
#                           RADIO_MODEL) and prints export lines: RADIO_PORT, RADIO_PRELOAD, RADIO_STATE, RADIO_LOG
#   radio.sh stop           stops it
# RADIO_DIR (default: a folder in /tmp named after this checkout) holds the state dump, the command log, the pid file
# and the built shim.
# RADIO_PORT picks the port name; otherwise the first free /dev/ttyUSBn is taken.
set -euo pipefail
here=$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)
dir=${RADIO_DIR:-/tmp/zenmefen-radio-$(cksum <<<"$here" | cut -d' ' -f1)}
preload=$dir/ptyshim.so

stop() {
  [ -f "$dir/pid" ] || return 0
  local pid; pid=$(cat "$dir/pid")
  if [ "$(ps -o comm= -p "$pid" 2>/dev/null)" = socat ]; then
    kill "$pid"
    for _ in $(seq 30); do kill -0 "$pid" 2>/dev/null || break; sleep 0.1; done
  fi
  local port; port=$(cat "$dir/port" 2>/dev/null || true)
  # socat removes its link itself; a link left dangling is removed, one that leads to another radio's pty stays.
  [ ! -L "$port" ] || [ -e "$port" ] || rm -f "$port"
  rm -f "$dir/pid"
}

case "${1:-}" in
  start)
    stop
    mkdir -p "$dir"
    [ "$preload" -nt "$here/ptyshim.c" ] || gcc -shared -fPIC -O2 -o "$preload" "$here/ptyshim.c" -ldl
    # Runs started together take turns to pick a free name and link it.
    exec 9>/tmp/zenmefen-radio.lock
    flock 9
    port=${RADIO_PORT:-}
    for n in 0 1 2 3 4 5 6 7 8 9; do [ -n "$port" ] || [ -e "/dev/ttyUSB$n" ] || port=/dev/ttyUSB$n; done
    model=${2:-${RADIO_MODEL:-FT 2000}}
    rm -f "$dir/state.json" "$dir/radio.log"
    RADIO_MODEL=$model RADIO_STATE=$dir/state.json RADIO_LOG=$dir/radio.log \
      socat PTY,link="$port",rawer,echo=0 EXEC:"python3 $here/radio.py" </dev/null >"$dir/socat.log" 2>&1 9>&- &
    echo $! >"$dir/pid"
    echo "$port" >"$dir/port"
    for _ in $(seq 50); do [ -e "$port" ] && [ -e "$dir/state.json" ] && break; sleep 0.1; done
    [ -e "$dir/state.json" ] || { cat "$dir/socat.log" >&2; exit 1; }
    exec 9>&-
    echo "export RADIO_PORT=$port RADIO_PRELOAD=$preload RADIO_STATE=$dir/state.json RADIO_LOG=$dir/radio.log"
    ;;
  stop) stop ;;
  *) echo "usage: $0 start [MODEL] | stop" >&2; exit 2 ;;
esac
