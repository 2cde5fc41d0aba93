#!/usr/bin/env bash
# Starts the stand-in Cisco router unless it runs (with the current files here): Debian's snmpd on 127.0.0.1 and ::1 (UDP 161)
# with snmpd.conf here, sysDescr in the IOS form the tools parse (from uname), and the Cisco
# objects from cisco.py (its server keeps their state; snmpd's "pass" asks it, and "pass_persist" for
# the CPU objects, which snmpd would otherwise answer from its cache of a pass script's last answers).
here="$(cd "$(dirname "$0")" && pwd)"
run=/tmp/garlavo-snmpd
alive() { [ -f "$run/$1.pid" ] && kill -0 "$(cat "$run/$1.pid")" 2>/dev/null; }
if alive snmpd && alive cisco && ! find "$here" -newer "$run/snmpd.pid" | grep -q .; then exit 0; fi
alive snmpd && kill "$(cat "$run/snmpd.pid")"
alive cisco && kill "$(cat "$run/cisco.pid")"
sleep 0.3
rm -rf "$run" && mkdir -p "$run/state"
setsid /usr/bin/python3 "$here/cisco.py" serve >"$run/cisco.log" 2>&1 < /dev/null &
echo $! > "$run/cisco.pid"
{
  cat "$here/snmpd.conf"
  echo "sysDescr Cisco IOS Software, Linux Software ($(uname -m | tr a-z A-Z)-LINUX-M), Version $(uname -r | cut -d- -f1), RELEASE SOFTWARE"
  echo "pass .1.3.6.1.4.1.9 /usr/bin/python3 $here/cisco.py"
  echo "pass_persist .1.3.6.1.4.1.9.2.1 /usr/bin/python3 $here/cisco.py persist"
} > "$run/router.conf"
SNMP_PERSISTENT_DIR="$run/state" /usr/sbin/snmpd -C -c "$run/router.conf" -p "$run/snmpd.pid" -Lf "$run/snmpd.log" -r
for i in $(seq 1 50); do
  [ -S "$run/cisco.sock" ] && snmpget -v2c -c public -t 1 -r 0 127.0.0.1 1.3.6.1.2.1.1.5.0 >/dev/null 2>&1 && exit 0
  sleep 0.2
done
echo "snmpd did not start: see $run/snmpd.log" >&2
exit 1
