#!/usr/bin/env bash
# Starts the external-address page stand-in (ipcheck.py on 127.0.0.46:80) unless it runs, and points
# www.ipcheck.example, the host 024 names, at it in /etc/hosts. Idempotent.
here="$(cd "$(dirname "$0")" && pwd)"
grep -qE "^127\.0\.0\.46[[:space:]]+www\.ipcheck\.example\$" /etc/hosts || echo "127.0.0.46 www.ipcheck.example" >> /etc/hosts
up() { python3 -c 'import socket; socket.create_connection(("127.0.0.46", 80), 1).close()' 2>/dev/null; }
up && exit 0
nohup python3 "$here/ipcheck.py" >/dev/null 2>&1 &
for _ in $(seq 50); do up && exit 0; sleep 0.1; done
echo "stubs/hosts/ipcheck: the page did not start" >&2
exit 1
