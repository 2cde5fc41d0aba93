#!/usr/bin/env bash
# Starts a few more stand-in routers unless they run: a second Debian snmpd with the stand-in router's
# configuration (../snmpd, started first), answering on the loopback addresses 127.0.1.1-127.0.1.3 so
# that subnet and range scans (018 IP Network Browser) find several devices, and on 127.0.0.2 (the name
# lo2.sweep.test, ../sweep); 127.0.1.4 and up have no agent.
here="$(cd "$(dirname "$0")" && pwd)"
run=/tmp/garlavo-snmpd-lan
bash "$here/../snmpd/start.sh" || exit 1
alive() { [ -f "$run/snmpd.pid" ] && kill -0 "$(cat "$run/snmpd.pid")" 2>/dev/null; }
if alive; then exit 0; fi
rm -rf "$run" && mkdir -p "$run/state"
{
  grep -v '^agentaddress' /tmp/garlavo-snmpd/router.conf
  echo "agentaddress udp:127.0.0.2:161,udp:127.0.1.1:161,udp:127.0.1.2:161,udp:127.0.1.3:161"
} > "$run/router.conf"
SNMP_PERSISTENT_DIR="$run/state" /usr/sbin/snmpd -C -c "$run/router.conf" -p "$run/snmpd.pid" -Lf "$run/snmpd.log" -r
for i in $(seq 1 50); do
  snmpget -v2c -c public -t 1 -r 0 127.0.1.3 1.3.6.1.2.1.1.5.0 >/dev/null 2>&1 && exit 0
  sleep 0.2
done
echo "snmpd-lan did not start: see $run/snmpd.log" >&2
exit 1
