#!/usr/bin/env bash
# Stops the stand-in server started by stubs/start-server.sh (the pid in stubs/state/server.pid).
STUBS="$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)"
PIDFILE="$STUBS/state/server.pid"
[ -f "$PIDFILE" ] || exit 0
pid="$(cat "$PIDFILE")"
if [ -n "$pid" ] && grep -q "StandIn.exe" "/proc/$pid/cmdline" 2>/dev/null; then
  kill "$pid"
  for _ in $(seq 50); do kill -0 "$pid" 2>/dev/null || break; sleep 0.1; done
  kill -0 "$pid" 2>/dev/null && kill -9 "$pid"
  echo "stand-in stopped (pid $pid)"
fi
rm -f "$PIDFILE"
