#!/usr/bin/env bash
# Starts the vendor download site stand-in (update.py on 127.0.0.45:80: the version file that the
# parts' start-up version check reads) unless it runs, and points the vendor host names the parts
# name at it in /etc/hosts. Idempotent.
here="$(cd "$(dirname "$0")" && pwd)"
for n in www.toolkit-maker.example www.netvendor.example www.garlavo.example; do
  grep -qE "^127\.0\.0\.45[[:space:]]+$n\$" /etc/hosts || echo "127.0.0.45 $n" >> /etc/hosts
done
up() { python3 -c 'import socket; socket.create_connection(("127.0.0.45", 80), 1).close()' 2>/dev/null; }
up && exit 0
nohup python3 "$here/update.py" >/dev/null 2>&1 &
for _ in $(seq 50); do up && exit 0; sleep 0.1; done
echo "stubs/hosts/update: the download site did not start" >&2
exit 1
