#!/bin/sh
# Stops the controller stand-ins and socat lines that start.sh started in [folder] (default /tmp/hmi).
dir=${1:-/tmp/hmi}
if [ -f "$dir/pids" ]; then
  pids=$(cat "$dir/pids")
  kill $pids 2>/dev/null
  for i in $(seq 50); do kill -0 $pids 2>/dev/null || break; sleep 0.1; done
fi
rm -f "$dir/pids" "$dir/ready" "$dir/footswitch" "$dir/fault"
exit 0
