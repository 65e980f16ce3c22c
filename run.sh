#!/usr/bin/env bash
# Builds TradeRealms with its stand-ins, starts the game server stand-in, then
#   bash run.sh test    runs the tests
#   bash run.sh start   starts the program
# It installs what a fresh Debian machine lacks and starts Xvfb when there is no display.
set -euo pipefail
cd "$(dirname "$0")"
need=""
command -v mono >/dev/null || need="$need mono-devel"
command -v Xvfb >/dev/null || need="$need xvfb xauth"
command -v openssl >/dev/null || need="$need openssl"
command -v gcc >/dev/null || need="$need gcc"
if [ -n "$need" ]; then
  apt-get update -qq && DEBIAN_FRONTEND=noninteractive apt-get install -y -qq $need >/dev/null
fi
started=""
cleanup() { bash stubs/GameServer/stop.sh || true; [ -n "$started" ] && kill "$started" 2>/dev/null || true; }
trap cleanup EXIT
if [ -z "${DISPLAY:-}" ]; then
  Xvfb :99 -screen 0 1280x1024x24 >/dev/null 2>&1 & started=$!
  export DISPLAY=:99
fi
export MONO_IOMAP=all
dotnet build -nologo -v q tests/TradeRealms.Tests/TradeRealms.Tests.vbproj
export TR_STUB_LOG="${TR_STUB_LOG:-$HOME/.traderealms-stub/client.log}"
bash stubs/GameServer/start.sh
case "${1:-test}" in
  test)
    mono ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe \
      tests/TradeRealms.Tests/bin/Debug/net48/TradeRealms.Tests.dll -parallel none -noshadow ;;
  start)
    cd src/bin/Debug/net48 && mono TradeRealms.exe ;;
esac
