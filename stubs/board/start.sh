#!/usr/bin/env bash
# Starts the board stand-in behind a pseudo-terminal linked as a COM port in the current directory,
# then a command with the pty library preloaded (Mono's SerialPort needs it on a pty); the stand-in
# ends with the command. Without a command, the stand-in runs on in the background and its pid is
# left in <port>.pid.
# Usage: start.sh [--port COM7] [--part 001|002] [--board arduino|pico|teensy|max] [--rev 11]
#                 [--i2c 50,51] [-- command...]
set -e
here=$(cd "$(dirname "$0")" && pwd)
port="" opts=()
while [ $# -gt 0 ] && [ "$1" != "--" ]; do
  if [ "$1" = "--port" ]; then port=$2; else opts+=("$1" "$2"); fi
  shift 2
done
[ "${1:-}" = "--" ] && shift
[ -f "$here/bin/libptymodem.so" ] || { mkdir -p "$here/bin"; gcc -shared -fPIC -O2 -o "$here/bin/libptymodem.so" "$here/ptymodem.c" -ldl; }
[ -f "$here/bin/Debug/net48/board.exe" ] || dotnet build -v q "$here/board.vbproj" >/dev/null
if [ -n "$port" ]; then
  rm -f "$port"
  setsid socat "PTY,link=$port,raw,echo=0" "EXEC:mono $here/bin/Debug/net48/board.exe ${opts[*]//,/\\,}" </dev/null >/dev/null 2>&1 &
  echo $! > "$port.pid"
  for _ in $(seq 100); do [ -e "$port" ] && break; sleep 0.05; done
fi
[ $# -gt 0 ] || exit 0
trap '[ -z "$port" ] || kill "$(cat "$port.pid")" 2>/dev/null; rm -f "$port.pid"' EXIT
trap 'exit 143' INT TERM HUP
LD_PRELOAD="$here/bin/libptymodem.so${LD_PRELOAD:+:$LD_PRELOAD}" "$@"
