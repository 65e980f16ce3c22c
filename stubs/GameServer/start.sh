#!/usr/bin/env bash
# Stand-in for the TradeRealms game server, written from the client's calls: makes its certificate (outside
# the repo, in $TR_STUB_HOME or ~/.traderealms-stub), trusts it for Mono (cert-sync --user), builds the
# server and starts it in the background. Usage: start.sh [port]   (default $TR_STUB_PORT or 8443)
set -euo pipefail
HERE="$(cd "$(dirname "$0")" && pwd)"
PORT="${1:-${TR_STUB_PORT:-8443}}"
DIR="${TR_STUB_HOME:-$HOME/.traderealms-stub}"
export TR_STUB_HOME="$DIR" DOTNET_CLI_TELEMETRY_OPTOUT=1 DOTNET_NOLOGO=1
mkdir -p "$DIR"
if [ ! -s "$DIR/cert.pem" ] || [ ! -s "$DIR/key.pem" ]; then
  openssl req -x509 -newkey rsa:2048 -nodes -sha256 -days 3650 -subj "/CN=localhost" \
    -addext "subjectAltName=DNS:localhost,IP:127.0.0.1" -keyout "$DIR/key.pem" -out "$DIR/cert.pem" 2>/dev/null
fi
# cert-sync makes the user store hold just this certificate. Run twice: when it replaces an older
# CN=localhost certificate, its first run leaves Mono's BTLS store without either (same file name).
if command -v cert-sync >/dev/null; then for _ in 1 2; do cert-sync --user "$DIR/cert.pem" >/dev/null; done; else echo "cert-sync not found: Mono will not trust the stand-in's certificate" >&2; fi
"$HERE/stop.sh" >/dev/null 2>&1 || true
if ! dotnet build "$HERE/GameServer.vbproj" -c Release -nologo -v q >"$DIR/build.log" 2>&1; then cat "$DIR/build.log" >&2; exit 1; fi
nohup dotnet "$HERE/bin/Release/net10.0/GameServer.dll" "$PORT" >"$DIR/server.log" 2>&1 &
PID=$!; echo "$PID" >"$DIR/server.pid"
for _ in $(seq 1 100); do
  kill -0 "$PID" 2>/dev/null || break
  if grep -q "listening on" "$DIR/server.log" && (exec 3<>"/dev/tcp/127.0.0.1/$PORT") 2>/dev/null; then
    echo "game server stand-in on https://localhost:$PORT (pid $PID, log $DIR/server.log)"; exit 0
  fi
  sleep 0.2
done
echo "the game server stand-in did not start:" >&2; cat "$DIR/server.log" >&2; exit 1
