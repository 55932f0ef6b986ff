#!/bin/sh
# Starts the stand-ins of the two serial controllers (controllers.py) behind two socat
# pseudo-terminal pairs, and returns once they answer. The HMI's ends of the lines:
#   <folder>/ctl1  station controller  (mireno.config Controller1Comm)
#   <folder>/ctl2  Z-axis controller   (mireno.config Controller2Comm)
# Usage: start.sh [folder]   (default /tmp/hmi); stop them with stop.sh [folder].
# Press the foot switch: touch <folder>/footswitch
set -e
dir=${1:-/tmp/hmi}
here=$(cd "$(dirname "$0")" && pwd)
mkdir -p "$dir"
"$here/stop.sh" "$dir"
for n in 1 2; do
  socat pty,raw,echo=0,link="$dir/ctl$n" pty,raw,echo=0,link="$dir/dev$n" </dev/null >>"$dir/log" 2>&1 &
  echo $! >>"$dir/pids"
done
for i in $(seq 50); do [ -e "$dir/dev1" ] && [ -e "$dir/dev2" ] && break; sleep 0.1; done
python3 "$here/controllers.py" "$dir" </dev/null >>"$dir/log" 2>&1 &
echo $! >>"$dir/pids"
for i in $(seq 50); do [ -e "$dir/ready" ] && exit 0; sleep 0.1; done
echo "controller stand-ins did not start, see $dir/log" >&2
exit 1
