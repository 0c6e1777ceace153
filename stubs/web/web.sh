#!/bin/sh
# Stand-in for the mic-share web site: starts or stops the local server (server.py) on port 80 of this machine
# and points the site's host names at it in /etc/hosts. Needs root. Profiles are kept in $ZENMEFEN_WEB_DATA
# (default ~/.local/share/zenmefen-web/profiles.jsonl), beside the server's pid and log.
DATA=${ZENMEFEN_WEB_DATA:-$HOME/.local/share/zenmefen-web}
HOSTS="www.micshare.example mic-profiles.example www.mic-archive.example"
MARK="# zenmeFen mic-share stand-in"
case "$1" in
start)
  grep -q "$MARK" /etc/hosts || echo "127.0.0.1 $HOSTS $MARK" >> /etc/hosts
  [ -f "$DATA/server.pid" ] && kill -0 "$(cat "$DATA/server.pid")" 2>/dev/null && exit 0
  mkdir -p "$DATA"
  python3 "$(dirname "$0")/server.py" "$DATA" >"$DATA/server.log" 2>&1 &
  echo $! > "$DATA/server.pid"
  for i in $(seq 50); do
    python3 -c "import socket; socket.create_connection(('www.micshare.example', 80), 1)" 2>/dev/null && exit 0
    sleep 0.1
  done
  echo "web stand-in did not start, see $DATA/server.log" >&2; exit 1 ;;
stop)
  [ -f "$DATA/server.pid" ] && kill "$(cat "$DATA/server.pid")" 2>/dev/null; rm -f "$DATA/server.pid"
  grep -v "$MARK" /etc/hosts > /tmp/hosts.$$ && cat /tmp/hosts.$$ > /etc/hosts; rm -f /tmp/hosts.$$ ;;
*) echo "usage: $0 start|stop" >&2; exit 2 ;;
esac
