#!/usr/bin/env bash
# Starts the stand-in printer unless it is there: Debian's CUPS (cupsd on localhost) with one default
# queue, "GarlavoPrinter", whose backend (./backend) writes each job as it is sent (PostScript from
# Mono's printing) to /tmp/garlavo-cups/job-<id>.ps. Print and Print Preview need a printer to exist.
here="$(cd "$(dirname "$0")" && pwd)"
out=/tmp/garlavo-cups
ready() { lpstat -r 2>/dev/null | grep -q "is running" && lpstat -v GarlavoPrinter 2>/dev/null | grep -q "garlavo:$out"; }
ready && exit 0
mkdir -p "$out" && chmod 1777 "$out"
install -m 0755 "$here/backend" /usr/lib/cups/backend/garlavo
if ! lpstat -r 2>/dev/null | grep -q "is running"; then
  mkdir -p /run/cups
  /usr/sbin/cupsd
  for i in $(seq 1 50); do lpstat -r 2>/dev/null | grep -q "is running" && break; sleep 0.1; done
fi
lpadmin -p GarlavoPrinter -E -v "garlavo:$out" 2>/dev/null && lpadmin -d GarlavoPrinter
ready || { echo "cups: the stand-in printer did not start" >&2; exit 1; }
