#!/usr/bin/env bash
# Builds and starts PelveZa, with the KSeF stand-in server (stubs/KsefServer) on this machine for
# the sample firm: NIP 6260181591, KSeF token TOKEN-DEMO-PELVEZA, port 8555 (KSEF_PORT changes it).
set -euo pipefail
cd "$(dirname "$0")"
PORT="${KSEF_PORT:-8555}"
APP=001_PelveZa/src/bin/Debug/net48
SERVER=stubs/KsefServer/bin/Debug/net48

dotnet build PelveZa.slnx
sed -i "s|key=\"KsefApiUrl\" value=\"[^\"]*\"|key=\"KsefApiUrl\" value=\"http://127.0.0.1:$PORT/api\"|" "$APP/PelveZa.exe.config"
mono "$SERVER/KsefServer.exe" "$PORT" 6260181591 TOKEN-DEMO-PELVEZA "$SERVER/SampleInvoices" "$APP/Certificates" &
SERVER_PID=$!
trap 'kill $SERVER_PID' EXIT

cd "$APP"
export MONO_IOMAP=all LC_ALL=pl_PL.UTF-8
if [ -n "${DISPLAY:-}" ]; then mono PelveZa.exe; else xvfb-run -a mono PelveZa.exe; fi
