#!/bin/sh
# Starts the controller stand-ins (stubs/devices/start.sh) and the HMI under Mono, on the current
# display or, without one, on Xvfb. mireno.config beside HMI.exe gets Controller1Comm and
# Controller2Comm pointed at the stand-ins' lines. The work folder holds the build, the stand-ins'
# lines and the "c:" folder for c:\debug.log (MONO_IOMAP=all maps the code's Windows paths).
# Closing the HMI stops the stand-ins.
# Usage: ./run-hmi.sh [work folder]   (default /tmp/hmi)
set -e
root=$(cd "$(dirname "$0")" && pwd)
dir=${1:-/tmp/hmi}
dotnet build "$root/LanneLor/src/LanneLor.vbproj" --artifacts-path "$dir/build" --nologo -v q -clp:ErrorsOnly
bin=$dir/build/bin/LanneLor/debug
"$root/stubs/devices/start.sh" "$dir"
trap '"$root/stubs/devices/stop.sh" "$dir"' EXIT
cfg=$bin/mireno.config
if [ -f "$cfg" ]; then
  sed -i "s|<Controller1Comm>.*</Controller1Comm>|<Controller1Comm>$dir/ctl1</Controller1Comm>|; s|<Controller2Comm>.*</Controller2Comm>|<Controller2Comm>$dir/ctl2</Controller2Comm>|" "$cfg"
else
  printf '<?xml version="1.0" encoding="utf-8"?>\n<MIRENOConfigSettings>\n  <Controller1Comm>%s</Controller1Comm>\n  <Controller2Comm>%s</Controller2Comm>\n</MIRENOConfigSettings>\n' "$dir/ctl1" "$dir/ctl2" >"$cfg"
fi
mkdir -p "$dir/c:"
cd "$dir"
export MONO_IOMAP=all
if [ -n "$DISPLAY" ]; then mono "$bin/HMI.exe"; else xvfb-run -a mono "$bin/HMI.exe"; fi
