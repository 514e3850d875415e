#!/usr/bin/env bash
# Starts the controller stand-in (stubs/Controller) in a network namespace of its own, joined by one veth pair
# to the host (the PC side) or, with --pc, to a second namespace NAME-pc made for the PC side. Nothing is routed
# beyond the pair, so every datagram stays between the two ends.
#
#   netns.sh up [NAME] [--net A.B.C] [--pc] [-- controller options]
#   netns.sh down [NAME]
#
# NAME (default ctl0, at most 12 characters) names the namespace. The controller gets A.B.C.2/24 (default
# 10.197.0.2) and the PC side A.B.C.1/24; the controller's gateway and server IP are the PC side's address.
# Its log, standard output, control FIFO and pid are in /tmp/controller-NAME/ (controller.log, stdout,
# control, pid): a line written to the control FIFO is a control line (e.g. echo "card 12345678" > .../control).
# Without --pc, address the controller directly from the host (its IP, e.g. the tool's IP search); the host's
# broadcasts do not reach it. With --pc, run the program in the PC namespace (ip netns exec NAME-pc ...): there
# a broadcast to 255.255.255.255 goes to the controller alone.
set -euo pipefail
verb=${1:-}
shift || true
name=ctl0
if [ $# -gt 0 ] && [ "${1#-}" = "$1" ]; then name=$1; shift; fi
net=10.197.0
pc=0
while [ $# -gt 0 ]; do
  case $1 in
    --net) net=$2; shift 2 ;;
    --pc) pc=1; shift ;;
    --) shift; break ;;
    *) echo "usage: $0 up|down [NAME] [--net A.B.C] [--pc] [-- controller options]" >&2; exit 2 ;;
  esac
done
dir=/tmp/controller-$name
exe=$(cd "$(dirname "$0")/../.." && pwd)/bin/Controller.exe

case $verb in
  up)
    ip netns add "$name"
    ip link add "$name-h" type veth peer name "$name-c"
    ip link set "$name-c" netns "$name"
    ip -n "$name" link set lo up
    ip -n "$name" addr add "$net.2/24" dev "$name-c"
    ip -n "$name" link set "$name-c" up
    if [ "$pc" = 1 ]; then
      ip netns add "$name-pc"
      ip link set "$name-h" netns "$name-pc"
      ip -n "$name-pc" link set lo up
      ip -n "$name-pc" addr add "$net.1/24" dev "$name-h"
      ip -n "$name-pc" link set "$name-h" up
      # The pair is the PC namespace's only link, so broadcasts and all else leave by it to the controller.
      ip -n "$name-pc" route add default dev "$name-h"
    else
      ip addr add "$net.1/24" dev "$name-h"
      ip link set "$name-h" up
    fi
    mkdir -p "$dir"
    rm -f "$dir/control" "$dir/controller.log" "$dir/stdout"
    mkfifo "$dir/control"
    # The FIFO is opened for reading and writing, so the controller never sees its end between two writers.
    ip netns exec "$name" mono "$exe" --ip "$net.2" --gateway "$net.1" --server "$net.1" \
      --log "$dir/controller.log" "$@" 0<>"$dir/control" >"$dir/stdout" 2>&1 &
    echo $! >"$dir/pid"
    for _ in $(seq 100); do
      grep -q '^ready' "$dir/controller.log" 2>/dev/null && break
      kill -0 "$(cat "$dir/pid")" 2>/dev/null || { cat "$dir/stdout" >&2; exit 1; }
      sleep 0.2
    done
    grep '^ready' "$dir/controller.log" || { echo "controller did not start" >&2; exit 1; }
    ;;
  down)
    if [ -f "$dir/pid" ]; then
      kill "$(cat "$dir/pid")" 2>/dev/null || true
      rm -f "$dir/pid"
    fi
    ip netns del "$name-pc" 2>/dev/null || true
    ip netns del "$name" 2>/dev/null || true
    ip link del "$name-h" 2>/dev/null || true
    ;;
  *)
    echo "usage: $0 up|down [NAME] [--net A.B.C] [--pc] [-- controller options]" >&2
    exit 2
    ;;
esac
