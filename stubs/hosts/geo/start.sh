#!/usr/bin/env bash
# Starts the geo-location stand-in (geo.py on 127.0.0.47:80) unless it runs, and points the host names
# that 001 VisualTraceRoute names at this machine in /etc/hosts: the geo servers at geo.py, and
# netvendor.example (its internet check pings it) at 127.0.0.1. Idempotent.
here="$(cd "$(dirname "$0")" && pwd)"
add() { grep -qE "^$1[[:space:]]+$2\$" /etc/hosts || echo "$1 $2" >> /etc/hosts; }
add 127.0.0.47 geo.garlavo.com
add 127.0.0.47 www.garlavo.com
add 127.0.0.1 netvendor.example
up() { python3 -c 'import socket; socket.create_connection(("127.0.0.47", 80), 1).close()' 2>/dev/null; }
up && exit 0
nohup python3 "$here/geo.py" >/dev/null 2>&1 &
for _ in $(seq 50); do up && exit 0; sleep 0.1; done
echo "stubs/hosts/geo: the geo stand-in did not start" >&2
exit 1
