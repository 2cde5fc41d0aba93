#!/usr/bin/env bash
# Routers for the trace tests, all on this machine: network namespaces t001-r1 and t001-r2 forward
# between veth pairs to t001-d (198.18.0.0/16 is reserved for tests), with names in /etc/hosts:
#   this side 198.18.1.1 -> r1 198.18.1.2 (ae1.chicago.trace.test) -> r2 198.18.2.2 (xe0.core.trace.test)
#   -> d 198.18.3.2 (dst.trace.test); 198.18.4.0/24 is routed to d, which forwards nothing: silent hops.
# Idempotent; needs root.
set -e
add() { grep -qE "^$1[[:space:]]+$2\$" /etc/hosts || echo "$1 $2" >> /etc/hosts; }
add 198.18.1.2 ae1.chicago.trace.test
add 198.18.2.2 xe0.core.trace.test
add 198.18.3.2 dst.trace.test
ip link show t001h >/dev/null 2>&1 && exit 0
for n in t001-r1 t001-r2 t001-d; do
  ip netns list | grep -q "^$n\b" || ip netns add $n
  ip netns exec $n ip link set lo up
done
x() { ip netns exec "$@"; }
ip link add t001h type veth peer name t001r1a netns t001-r1
ip link add t001r1b netns t001-r1 type veth peer name t001r2a netns t001-r2
ip link add t001r2b netns t001-r2 type veth peer name t001d netns t001-d
ip addr add 198.18.1.1/24 dev t001h && ip link set t001h up
ip route add 198.18.0.0/16 via 198.18.1.2
x t001-r1 ip addr add 198.18.1.2/24 dev t001r1a && x t001-r1 ip link set t001r1a up
x t001-r1 ip addr add 198.18.2.1/24 dev t001r1b && x t001-r1 ip link set t001r1b up
x t001-r1 ip route add default via 198.18.2.2
x t001-r1 sysctl -qw net.ipv4.ip_forward=1
x t001-r2 ip addr add 198.18.2.2/24 dev t001r2a && x t001-r2 ip link set t001r2a up
x t001-r2 ip addr add 198.18.3.1/24 dev t001r2b && x t001-r2 ip link set t001r2b up
x t001-r2 ip route add 198.18.1.0/24 via 198.18.2.1
x t001-r2 ip route add 198.18.4.0/24 via 198.18.3.2
x t001-r2 sysctl -qw net.ipv4.ip_forward=1
x t001-d ip addr add 198.18.3.2/24 dev t001d && x t001-d ip link set t001d up
x t001-d ip route add default via 198.18.3.1
