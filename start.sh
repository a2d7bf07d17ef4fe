#!/usr/bin/env bash
# Starts nsAdjust5 or nsAdjust6 as a user does, from its bin folder, with the IOM board stand-in
# listening on 127.0.0.1 and COM3 pointed at it. Under xvfb-run when there is no display.
# Usage: ./start.sh nsAdjust5|nsAdjust6   (build first: ./build.sh)
set -e
cd "$(dirname "$0")"
case "$1" in
  nsAdjust5) dir=nsAdjust5 ;;
  nsAdjust6) dir=nsAdjust6 ;;
  *) echo "usage: $0 nsAdjust5|nsAdjust6" >&2; exit 2 ;;
esac
port=${IOM_PORT:-5003}
mono stubs/IomBoard/bin/IomBoard.exe "$port" &
board=$!
trap 'kill $board' EXIT
cd "$dir/bin"
export COM3=127.0.0.1:$port MONO_IOMAP=all
if [ -n "$DISPLAY" ]; then mono "$1.exe"; else xvfb-run -a mono "$1.exe"; fi
