#!/usr/bin/env bash
# Starts the LOS SOAP stand-in (stubs/LOSSoapService) and then the WCF test client 014 (WCFClient.exe).
# The .example hosts that Form1 names are mapped to this machine by a hosts entry (needs root, as does port 80).
set -e
ROOT="$(cd "$(dirname "$0")/../.." && pwd)"
SRV="$ROOT/stubs/LOSSoapService/bin/Debug/net48"
CLIENT="$ROOT/014_WCFClient/src/bin/Debug/net48"
[ -f "$SRV/LOSSoapService.exe" ] || dotnet build "$ROOT/stubs/LOSSoapService/LOSSoapService.csproj"
[ -f "$CLIENT/WCFClient.exe" ] || dotnet build "$ROOT/014_WCFClient/src/WCFClient.vbproj"
grep -q "talveno3.example" /etc/hosts || echo "127.0.0.1 talveno3.example talveno-mv.example www.zennevik2.example" >> /etc/hosts
cd "$SRV"
mono LOSSoapService.exe &
SRV_PID=$!
trap 'kill $SRV_PID 2>/dev/null' EXIT
for i in $(seq 1 30); do (echo > /dev/tcp/127.0.0.1/56623) 2>/dev/null && break; sleep 1; done
cd "$CLIENT"
if [ -n "$DISPLAY" ]; then mono WCFClient.exe; else xvfb-run -a mono WCFClient.exe; fi
