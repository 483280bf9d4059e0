#!/usr/bin/env bash
# Starts ReceiveBridge (part 002) with the stand-ins it needs from stubs/, pointed at them through the
# program's settings (ReceiveBridge.exe.config), under Xvfb (or on $DISPLAY when one is set).
# Log in as demo / demo (stubs/SoapStandIn/seed.json). Ports: RB_SOAP_PORT (default 5099).
# To add a stand-in: build it below, then start it with start_standin and, if needed, point a setting at it.
set -euo pipefail
cd "$(dirname "$0")/.."
SOAP_PORT="${RB_SOAP_PORT:-5099}"
BIN=002_ReceiveBridge/src/bin/Debug/net48

pids=()
trap 'for p in "${pids[@]}"; do kill "$p" 2>/dev/null || true; done' EXIT
start_standin() { "$@" & pids+=($!); }
wait_port() { for _ in $(seq 100); do (echo > "/dev/tcp/127.0.0.1/$1") 2>/dev/null && return 0; sleep 0.2; done; echo "port $1 did not open" >&2; return 1; }

dotnet build stubs/SoapStandIn/SoapStandIn.csproj -nologo -v q
dotnet build 002_ReceiveBridge/src/ReceiveBridge.vbproj -nologo -v q

# The SOAP services: POServices and the orders WebService.
start_standin dotnet stubs/SoapStandIn/bin/Debug/net10.0/SoapStandIn.dll --port "$SOAP_PORT"
sed -i -E "s#http://127\.0\.0\.1:[0-9]+/#http://127.0.0.1:$SOAP_PORT/#g" "$BIN/ReceiveBridge.exe.config"
wait_port "$SOAP_PORT"

export MONO_IOMAP=all LANG="${LANG:-en_US.UTF-8}"
if [ -n "${DISPLAY:-}" ]; then
  mono "$BIN/ReceiveBridge.exe"
else
  xvfb-run -a -s "-screen 0 1280x900x24" mono "$BIN/ReceiveBridge.exe"
fi
