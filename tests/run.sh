#!/usr/bin/env bash
# Installs what is missing (Mono, Xvfb, xdotool, socat, gcc), starts the trainer stand-in, builds
# the program and runs its tests under Xvfb with the modem-line shim.
set -euo pipefail
cd "$(dirname "$0")/.."
packages="mono-devel libmono-system-windows-forms4.0-cil xvfb xauth xdotool socat gcc"
missing=$(for p in $packages; do dpkg -s "$p" >/dev/null 2>&1 || echo "$p"; done)
if [ -n "$missing" ]; then
  apt-get update
  DEBIAN_FRONTEND=noninteractive apt-get install -y $missing
fi
bash stubs/trainer.sh start
# Xvfb picks a free display itself and writes its number once it is ready. With -noreset it does
# not reset when its last client leaves: Mono opens and closes a first connection before the one it
# keeps, and a reset at that moment refuses the second ("Could not open display").
display=$(mktemp)
Xvfb -displayfd 3 -noreset -screen 0 1024x768x24 3>"$display" >/dev/null 2>&1 & xvfb=$!
trap 'kill $xvfb; rm -f "$display"; bash stubs/trainer.sh stop' EXIT
while [ ! -s "$display" ]; do sleep 0.1; done
DISPLAY=:$(cat "$display") LD_PRELOAD="$PWD/stubs/bin/modemshim.so" dotnet test tests/ZalvaTo.Tests
