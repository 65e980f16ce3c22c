#!/usr/bin/env bash
# Stand-in for the TradeRealms game server, written from the client's calls: stops the server start.sh started.
DIR="${TR_STUB_HOME:-$HOME/.traderealms-stub}"
[ -f "$DIR/server.pid" ] || exit 0
PID="$(cat "$DIR/server.pid")"
if kill -0 "$PID" 2>/dev/null; then
  kill "$PID"
  for _ in $(seq 1 50); do kill -0 "$PID" 2>/dev/null || break; sleep 0.1; done
  kill -0 "$PID" 2>/dev/null && kill -9 "$PID"
fi
rm -f "$DIR/server.pid"
