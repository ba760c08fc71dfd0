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
trap 'bash stubs/trainer.sh stop' EXIT
LD_PRELOAD="$PWD/stubs/bin/modemshim.so" xvfb-run -a dotnet test tests/ZalvaTo.Tests
