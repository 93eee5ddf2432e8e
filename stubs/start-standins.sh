#!/usr/bin/env bash
# Starts the built stand-ins with mono (builds nothing; build first: dotnet build stubs/LOSServer/LOSServer.csproj,
# dotnet build stubs/TimingBeaconServer/TimingBeaconServer.csproj):
#   los     LOSServer, the league server's JSON web API on http://localhost:${LOS_PORT:-51886}/ (api, dp, easyref, status)
#   timing  TimingBeaconServer, the timing-beacon chat/databoard server on tcp 127.0.0.1:${TIMING_PORT:-25025}
# Usage: stubs/start-standins.sh [los] [timing]   (no name: both). Runs until stopped (Ctrl+C or kill); then stops them.
set -u
ROOT="$(cd "$(dirname "${BASH_SOURCE[0]}")/.." && pwd)"
CONF="${CONFIGURATION:-Debug}"
LOS_PORT="${LOS_PORT:-51886}"
TIMING_PORT="${TIMING_PORT:-25025}"
WHICH="${*:-los timing}"
PIDS=""
trap '[ -n "$PIDS" ] && kill $PIDS 2>/dev/null' EXIT
trap 'exit 0' INT TERM

start() { # name exe port args...
  local name="$1" exe="$2" port="$3"; shift 3
  if [ ! -f "$exe" ]; then echo "$name: $exe is not built" >&2; exit 1; fi
  (cd "$(dirname "$exe")" && exec mono "$exe" "$@") &
  PIDS="$PIDS $!"
  for _ in $(seq 1 30); do (echo > "/dev/tcp/127.0.0.1/$port") 2>/dev/null && return 0; sleep 0.5; done
  echo "$name did not open port $port" >&2; exit 1
}

for w in $WHICH; do
  case "$w" in
    los) start LOSServer "$ROOT/stubs/LOSServer/bin/$CONF/net48/LOSServer.exe" "$LOS_PORT" --port "$LOS_PORT" ;;
    timing) start TimingBeaconServer "$ROOT/stubs/TimingBeaconServer/bin/$CONF/net48/TimingBeaconServer.exe" "$TIMING_PORT" --port "$TIMING_PORT" ;;
    *) echo "unknown stand-in '$w' (los, timing)" >&2; exit 2 ;;
  esac
done
echo "stand-ins running (pids$PIDS); Ctrl+C stops them"
wait
