#!/usr/bin/env bash
# Stand-in for the trainer on the far end of the serial cable (a device that can't be had here).
# socat makes a pty pair: the program's end at $PORT, a name that Mono's SerialPort.GetPortNames
# lists, and the trainer's end at $TRAINER, which it does not list. Every byte that the program
# downloads is kept in $RECEIVED. The program needs the modem-line shim (modemshim.c) to open $PORT.
#   trainer.sh start      builds the shim, starts the stand-in in the background
#   trainer.sh send FILE  the trainer sends FILE to the program (an upload)
#   trainer.sh stop       stops the stand-in
set -eu
here=$(cd "$(dirname "$0")" && pwd)
PORT=${PORT:-/dev/ttyUSB0}
TRAINER=${TRAINER:-/tmp/zalvato-trainer}
RECEIVED=${RECEIVED:-/tmp/zalvato-received.hex}
pids=/tmp/zalvato-trainer.pids
case "${1:-}" in
  start)
    mkdir -p "$here/bin"
    [ -f "$here/bin/modemshim.so" ] || gcc -shared -fPIC -O2 -o "$here/bin/modemshim.so" "$here/modemshim.c" -ldl
    for link in "$PORT" "$TRAINER"; do [ ! -L "$link" ] || rm -f "$link"; done
    socat pty,rawer,link="$PORT" pty,rawer,link="$TRAINER" >/dev/null 2>&1 & echo $! > "$pids"
    while [ ! -e "$PORT" ] || [ ! -e "$TRAINER" ]; do sleep 0.1; done
    # Holds the program's end open, so that socat goes on when the program closes the port.
    sleep infinity < "$PORT" >/dev/null 2>&1 & echo $! >> "$pids"
    : > "$RECEIVED"
    cat "$TRAINER" >> "$RECEIVED" 2>/dev/null & echo $! >> "$pids"
    echo "trainer stand-in: program's port $PORT, downloads kept in $RECEIVED"
    echo "LD_PRELOAD=$here/bin/modemshim.so" ;;
  send) cat "$2" > "$TRAINER" ;;
  stop) kill $(cat "$pids") 2>/dev/null || true; rm -f "$pids" ;;
  *) echo "usage: $0 start | send FILE | stop" >&2; exit 2 ;;
esac
