#!/usr/bin/env bash
# Starts the stand-in file and print server unless it runs: Debian's Samba (smbd) on 127.0.0.1 with
# smb.conf here. Its shares are what the "net" stand-in here (net view) lists.
here="$(cd "$(dirname "$0")" && pwd)"
run=/tmp/garlavo-samba
up() { smbclient -N -g -L 127.0.0.1 2>/dev/null | grep -q '^Disk|Public|'; }
up && exit 0
[ -f "$run/smbd.pid" ] && kill "$(cat "$run/smbd.pid")" 2>/dev/null && sleep 0.5
mkdir -p "$run"/{lock,state,cache,private,public,spool} && chmod 1777 "$run/spool"
sed "s#@RUN@#$run#g" "$here/smb.conf" > "$run/smb.conf"
/usr/sbin/smbd -D -s "$run/smb.conf"
for i in $(seq 1 50); do up && exit 0; sleep 0.2; done
echo "samba: smbd did not start: see $run/log.smbd" >&2
exit 1
