#!/usr/bin/env bash
# The DHCP test network of the release/renew test, made and removed by it: a server namespace
# (garlavo-dhcps: veth gdhs0 10.207.0.1/24, Debian's dnsmasq serving leases 10.207.0.50-60, no DNS
# option) and a client namespace (garlavo-dhcpc: lo and veth gdhc0), joined by the veth pair.
#   dhcpns.sh up | down
run=/tmp/garlavo-dhcpns
if [ "$1" = up ]; then
  "$0" down
  mkdir -p $run
  ip netns add garlavo-dhcps && ip netns add garlavo-dhcpc
  ip link add gdhs0 type veth peer name gdhc0
  ip link set gdhs0 netns garlavo-dhcps && ip link set gdhc0 netns garlavo-dhcpc
  ip netns exec garlavo-dhcps ip addr add 10.207.0.1/24 dev gdhs0
  ip netns exec garlavo-dhcps ip link set gdhs0 up
  ip netns exec garlavo-dhcpc ip link set lo up
  ip netns exec garlavo-dhcpc ip link set gdhc0 up
  ip netns exec garlavo-dhcps dnsmasq --port=0 --no-resolv --no-hosts --interface=gdhs0 --bind-interfaces \
    --dhcp-range=10.207.0.50,10.207.0.60,255.255.255.0,10m --dhcp-option=6 \
    --dhcp-leasefile=$run/dnsmasq.leases --pid-file=$run/dnsmasq.pid
else
  [ -f $run/dnsmasq.pid ] && kill "$(cat $run/dnsmasq.pid)" 2>/dev/null
  [ -f /run/dhclient.gdhc0.pid ] && kill "$(cat /run/dhclient.gdhc0.pid)" 2>/dev/null
  ip netns del garlavo-dhcps 2>/dev/null
  ip netns del garlavo-dhcpc 2>/dev/null
  rm -rf $run /run/dhclient.gdhc0.pid /var/lib/dhcp/dhclient.gdhc0.leases
fi
exit 0
