#!/usr/bin/env bash
# Starts e_grep (002_egrep, egrep.exe) under mono; first the LOS stand-in (stubs/LOSServer) when it is there.
# Builds what is not built yet. Without a display the program runs under xvfb-run.
set -u
ROOT="$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)"
CONF="${CONFIGURATION:-Debug}"
EXE="$ROOT/002_egrep/src/bin/$CONF/net48/egrep.exe"
LOS_PROJ="$ROOT/stubs/LOSServer/LOSServer.csproj"
LOS_EXE="$ROOT/stubs/LOSServer/bin/$CONF/net48/LOSServer.exe"

if [ ! -f "$EXE" ]; then
  dotnet build "$ROOT/002_egrep/src/egrep.vbproj" -c "$CONF" || exit 1
fi

export MONO_IOMAP=all

LOS_PID=""
# Started only when nothing listens on its port (51886, the address in losConnection.dat) yet.
if [ -f "$LOS_PROJ" ] && ! (exec 3<>/dev/tcp/127.0.0.1/51886) 2>/dev/null; then
  if [ ! -f "$LOS_EXE" ]; then
    dotnet build "$LOS_PROJ" -c "$CONF" || exit 1
  fi
  mono "$LOS_EXE" &
  LOS_PID=$!
  trap '[ -n "$LOS_PID" ] && kill "$LOS_PID" 2>/dev/null' EXIT
fi

cd "$(dirname "$EXE")"
if [ -z "${DISPLAY:-}" ]; then
  xvfb-run -a -s "-screen 0 1600x900x24" mono egrep.exe "$@"
else
  mono egrep.exe "$@"
fi
