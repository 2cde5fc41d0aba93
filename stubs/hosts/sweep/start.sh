#!/usr/bin/env bash
# Hosts for the ping sweep (006) and its MAC and host-name lookups, all on this machine: a network
# namespace "garlavo-sweep" joined by a veth pair (this side gsw0 10.206.0.1/24, the peer inside
# 10.206.0.2/24, answering pings with a real ARP entry; 10.206.0.3 stays silent), and names in
# /etc/hosts for the loopback and veth addresses that a sweep looks up (no query leaves the
# machine). Idempotent.
add() { grep -qE "^$1[[:space:]]+$2\$" /etc/hosts || echo "$1 $2" >> /etc/hosts; }
add 127.0.0.2 lo2.sweep.test
add 127.0.0.3 lo3.sweep.test
add 10.206.0.1 gw.sweep.test
add 10.206.0.2 peer.sweep.test
ip netns list 2>/dev/null | grep -q '^garlavo-sweep' || ip netns add garlavo-sweep
if ! ip link show gsw0 >/dev/null 2>&1; then
  ip link add gsw0 type veth peer name gsw1
  ip link set gsw1 netns garlavo-sweep
  ip addr add 10.206.0.1/24 dev gsw0
  ip link set gsw0 up
  ip netns exec garlavo-sweep ip addr add 10.206.0.2/24 dev gsw1
  ip netns exec garlavo-sweep ip link set gsw1 up
  ip netns exec garlavo-sweep ip link set lo up
fi
for _ in $(seq 30); do ping -n -c1 -W1 10.206.0.2 >/dev/null 2>&1 && exit 0; sleep 0.2; done
echo "stubs/hosts/sweep: the namespace peer does not answer" >&2
exit 1
