#!/usr/bin/env bash
# Stand-in LAN: network namespaces on this machine in place of the real network that NetWork
# diagnoses, so that no ping or name lookup leaves this machine.
#   nw-host    this PC, where the program runs: 10.77.0.2, default gateway 10.77.0.1,
#              DNS server 10.77.1.53 (its resolv.conf); its hosts file names it 10.77.0.2
#   nw-router  the router (IP 分享器 and hub): 10.77.0.1 on the LAN, 10.77.1.1 towards the ISP
#   nw-pc      a neighbour PC on the LAN: 10.77.0.20
#   nw-dns     the ISP's DNS server, behind the router: 10.77.1.53
# The test hosts answer ping and nothing more; nothing answers 10.77.0.99.
# Usage: stubs/lan.sh up | down
set -e
NS="nw-host nw-router nw-pc nw-dns"

down() {
  for n in $NS; do ip netns del $n 2>/dev/null || true; rm -rf /etc/netns/$n; done
}

up() {
  down
  for n in $NS; do ip netns add $n; ip -n $n link set lo up; done
  ip -n nw-router link add br0 type bridge
  ip -n nw-router addr add 10.77.0.1/24 dev br0
  ip -n nw-router link set br0 up
  for h in host:2 pc:20; do
    ip link add eth0 netns nw-${h%:*} type veth peer name ${h%:*} netns nw-router
    ip -n nw-router link set ${h%:*} master br0 up
    ip -n nw-${h%:*} addr add 10.77.0.${h#*:}/24 dev eth0
    ip -n nw-${h%:*} link set eth0 up
    ip -n nw-${h%:*} route add default via 10.77.0.1
  done
  ip link add eth0 netns nw-dns type veth peer name wan netns nw-router
  ip -n nw-router addr add 10.77.1.1/24 dev wan
  ip -n nw-router link set wan up
  ip -n nw-dns addr add 10.77.1.53/24 dev eth0
  ip -n nw-dns link set eth0 up
  ip -n nw-dns route add default via 10.77.1.1
  ip netns exec nw-router sysctl -qw net.ipv4.ip_forward=1
  mkdir -p /etc/netns/nw-host
  echo "nameserver 10.77.1.53" > /etc/netns/nw-host/resolv.conf
  printf '127.0.0.1 localhost\n10.77.0.2 %s\n' "$(hostname)" > /etc/netns/nw-host/hosts
}

"$@"
