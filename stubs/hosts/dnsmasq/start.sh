#!/usr/bin/env bash
# Starts the stand-in DNS server unless it runs with the current dnsmasq.conf: Debian's dnsmasq on
# 127.0.0.1 port 53 answering the zones that dnsmasq.conf here names, and nothing else.
here="$(cd "$(dirname "$0")" && pwd)"
run=/tmp/garlavo-dnsmasq
pid="$run/dnsmasq.pid"
alive() { [ -f "$pid" ] && kill -0 "$(cat "$pid")" 2>/dev/null; }
if alive && [ ! "$here/dnsmasq.conf" -nt "$pid" ]; then exit 0; fi
alive && kill "$(cat "$pid")" && sleep 0.3
mkdir -p "$run"
/usr/sbin/dnsmasq --conf-file="$here/dnsmasq.conf" --pid-file="$pid" --log-facility="$run/dnsmasq.log"
for i in $(seq 1 50); do
  ss -lun 2>/dev/null | grep -q '127.0.0.1:53 ' && exit 0
  sleep 0.1
done
echo "dnsmasq did not start: see $run/dnsmasq.log" >&2
exit 1
