#!/usr/bin/env bash
# Starts the stand-in server (stubs/server, built by stubs/setup.sh) in the background and waits until
# it answers on https and smtp; stops a running one first. --fresh wipes its state (per-user site data,
# site log, mailbox) before starting. Output goes to stubs/state/server.log, the pid to stubs/state/server.pid.
set -euo pipefail
STUBS="$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)"
STATE="$STUBS/state"
EXE="$STUBS/server/bin/Release/StandIn.exe"
[ -f "$EXE" ] || { echo "start-server: $EXE missing; run stubs/setup.sh" >&2; exit 1; }
"$STUBS/stop-server.sh" >/dev/null
mkdir -p "$STATE"
if [ "${1:-}" = "--fresh" ]; then rm -rf "$STATE/userdata.json" "$STATE/site.log" "$STATE/mailbox"; fi
nohup mono "$EXE" "$STUBS" >> "$STATE/server.log" 2>&1 < /dev/null &
pid=$!
echo "$pid" > "$STATE/server.pid"
for _ in $(seq 360); do
  if curl -sf -o /dev/null --max-time 5 --cacert "$STUBS/certs/ca.crt" "https://appconfig.example/silkworm/php/getconfig.php?appver=05" \
     && (exec 3<>/dev/tcp/127.0.0.1/587) 2>/dev/null; then
    echo "stand-in ready (pid $pid; log $STATE/server.log)"
    exit 0
  fi
  if ! kill -0 "$pid" 2>/dev/null; then
    echo "start-server: the stand-in exited; last lines of $STATE/server.log:" >&2
    tail -n 20 "$STATE/server.log" >&2
    exit 1
  fi
  sleep 0.5
done
echo "start-server: the stand-in did not answer within 180 s" >&2
exit 1
