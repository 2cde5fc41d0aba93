#!/usr/bin/env bash
# Starts the stand-in router's telnet service (telnetd.py here) on 127.0.0.1:23 and [::1]:23 unless it runs.
here="$(cd "$(dirname "$0")" && pwd)"
run=/tmp/garlavo-telnetd
[ -f "$run/pid" ] && kill -0 "$(cat "$run/pid")" 2>/dev/null && exit 0
mkdir -p "$run"
setsid /usr/bin/python3 "$here/telnetd.py" >"$run/log" 2>&1 < /dev/null &
echo $! > "$run/pid"
for i in $(seq 1 50); do
  (exec 3<>/dev/tcp/127.0.0.1/23) 2>/dev/null && exit 0
  sleep 0.1
done
echo "telnetd did not start: see $run/log" >&2
exit 1
