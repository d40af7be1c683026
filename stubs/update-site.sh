#!/usr/bin/env bash
# Stand-in for the program's update site: serves stubs/update-site over HTTP on this machine's
# port 80, and a line in /etc/hosts sends the site's host name to 127.0.0.1 (needs root).
# Usage: stubs/update-site.sh start|stop
set -e
here=$(cd "$(dirname "$0")" && pwd)
pid=$here/../run/update-site.pid
line="127.0.0.1 downloads.example # update-site stand-in"
case "$1" in
  start)
    grep -qxF "$line" /etc/hosts || echo "$line" >> /etc/hosts
    mkdir -p "$(dirname "$pid")"
    python3 -m http.server 80 --bind 127.0.0.1 --directory "$here/update-site" >/dev/null 2>&1 &
    echo $! > "$pid" ;;
  stop)
    [ -f "$pid" ] && kill "$(cat "$pid")" && rm "$pid"
    grep -vxF "$line" /etc/hosts > /tmp/hosts.$$ || true
    cat /tmp/hosts.$$ > /etc/hosts && rm /tmp/hosts.$$ ;;
  *) echo "usage: $0 start|stop" >&2; exit 2 ;;
esac
