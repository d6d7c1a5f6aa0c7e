#!/bin/sh
# Runs stubs/FaceTerminal (10.99.0.2, answering the LAN search) and the example (10.99.0.1) in two private network
# namespaces joined by a veth pair, so the search's multicast and broadcast packets reach no other network.
# Build first: dotnet build stubs/FaceTerminal/FaceTerminal.csproj && dotnet build 001_UniversalOfflineSDK/example/Example.csproj
cd "$(dirname "$0")/../.." || exit 1
T=stubs/FaceTerminal/bin/Debug/net48/FaceTerminal.exe
E=001_UniversalOfflineSDK/example/bin/Debug/net48/Example.exe
exec unshare -rn sh -ec '
ip link set lo up
ip link add va type veth peer name vb
unshare -n sh -ec "while ! ip link show vb >/dev/null 2>&1; do sleep 0.1; done
  ip link set lo up; ip addr add 10.99.0.2/24 dev vb; ip link set vb up; ip route add default dev vb
  exec mono $1 --ip 10.99.0.2 --pass demo --search" &
T=$!
while [ "$(readlink /proc/$T/ns/net)" = "$(readlink /proc/self/ns/net)" ]; do sleep 0.05; done
ip link set vb netns $T
ip addr add 10.99.0.1/24 dev va; ip link set va up; ip route add default dev va
sleep 3
mono $2 10.99.0.2 demo 10.99.0.1
kill $T' sh "$T" "$E"
