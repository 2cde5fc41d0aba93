#!/usr/bin/env bash
# Starts the whois stand-in (whois.py: TCP 43 on 127.0.0.1, the web whois page on 127.0.0.43:80)
# unless it runs, and points the host names that 005 names at it in /etc/hosts, with the test
# domain example.com (127.0.0.44, reserved for examples). Idempotent.
here="$(cd "$(dirname "$0")" && pwd)"
add() { grep -qE "^$1[[:space:]]+$2\$" /etc/hosts || echo "$1 $2" >> /etc/hosts; }
for n in whois.arin.net whois.internic.net whois.ripe.net; do add 127.0.0.1 $n; done
add 127.0.0.43 www.networksolutions.com
add 127.0.0.44 "example.com www.example.com"
up() { python3 -c 'import socket; socket.create_connection(("127.0.0.1", 43), 1).close(); socket.create_connection(("127.0.0.43", 80), 1).close()' 2>/dev/null; }
up && exit 0
nohup python3 "$here/whois.py" >/dev/null 2>&1 &
for _ in $(seq 50); do up && exit 0; sleep 0.1; done
echo "stubs/hosts/whois: the whois stand-in did not start" >&2
exit 1
