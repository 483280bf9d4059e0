#!/usr/bin/env bash
# Starts ReceiveBridge (part 002) with the stand-ins it needs from stubs/, pointed at them through the
# program's settings (ReceiveBridge.exe.config), under Xvfb (or on $DISPLAY when one is set).
# Log in as demo / demo (stubs/SoapStandIn/seed.json). Ports: RB_SOAP_PORT (default 5099), RB_RTC_PORT
# (the support hub, 5098), RB_SCALE_PORT (the 4D scale hub, 5097; it weighs RB_SCALE_WEIGHT lb, default 2.5).
# Printers: the folders of RB_PRINTER_SPOOL (default ~/.local/share/Receivebridge/printers: Zebra, Laser).
# To add a stand-in: build it below, then start it with start_standin and, if needed, point a setting at it.
set -euo pipefail
cd "$(dirname "$0")/.."
SOAP_PORT="${RB_SOAP_PORT:-5099}"
RTC_PORT="${RB_RTC_PORT:-5098}"
SCALE_PORT="${RB_SCALE_PORT:-5097}"
BIN=002_ReceiveBridge/src/bin/Debug/net48

pids=()
trap 'for p in "${pids[@]}"; do kill "$p" 2>/dev/null || true; done' EXIT
start_standin() { "$@" & pids+=($!); }
wait_port() { for _ in $(seq 100); do (echo > "/dev/tcp/127.0.0.1/$1") 2>/dev/null && return 0; sleep 0.2; done; echo "port $1 did not open" >&2; return 1; }

dotnet build stubs/SoapStandIn/SoapStandIn.csproj -nologo -v q
dotnet build stubs/RtcSenderHub/RtcSenderHub.csproj -nologo -v q
dotnet build stubs/ScaleHub/ScaleHub.csproj -nologo -v q
dotnet build 002_ReceiveBridge/src/ReceiveBridge.vbproj -nologo -v q

# The SOAP services: POServices and the orders WebService.
start_standin dotnet stubs/SoapStandIn/bin/Debug/net10.0/SoapStandIn.dll --port "$SOAP_PORT"
sed -i -E "s#http://127\.0\.0\.1:[0-9]+/(\w+\.asmx)#http://127.0.0.1:$SOAP_PORT/\1#g" "$BIN/ReceiveBridge.exe.config"
wait_port "$SOAP_PORT"

# The support hub of the real-time client (part 001), named by ServerURL in RTSSettings.xml.
start_standin dotnet stubs/RtcSenderHub/bin/Debug/net10.0/RtcSenderHub.dll --urls "http://127.0.0.1:$RTC_PORT"
RTS="${XDG_CONFIG_HOME:-$HOME/.config}/Receivebridge/RTSSettings.xml"
mkdir -p "$(dirname "$RTS")"
python3 - "$RTS" "http://127.0.0.1:$RTC_PORT" <<'PY'
import os, sys, xml.etree.ElementTree as ET
path, url = sys.argv[1:3]
root = ET.parse(path).getroot() if os.path.exists(path) else ET.Element("RTSSettings")
(root.find("ServerURL") if root.find("ServerURL") is not None else ET.SubElement(root, "ServerURL")).text = url
ET.ElementTree(root).write(path)
PY
wait_port "$RTC_PORT"

# The 4D scale hub and its scale, named by the program's setting Skustack_Scale_HubURL.
start_standin dotnet stubs/ScaleHub/bin/Debug/net10.0/ScaleHub.dll --urls "http://127.0.0.1:$SCALE_PORT" --weight "${RB_SCALE_WEIGHT:-2.5}"
sed -i -E "/name=\"Skustack_Scale_HubURL\"/{n;s#<value>.*</value>#<value>http://127.0.0.1:$SCALE_PORT/hubs/receiver</value>#}" "$BIN/ReceiveBridge.exe.config"
wait_port "$SCALE_PORT"

# The printers: each folder of the spool folder is one, keeping the jobs it is sent.
export RB_PRINTER_SPOOL="${RB_PRINTER_SPOOL:-$HOME/.local/share/Receivebridge/printers}"
mkdir -p "$RB_PRINTER_SPOOL/Zebra" "$RB_PRINTER_SPOOL/Laser"

export MONO_IOMAP=all LANG="${LANG:-en_US.UTF-8}"
if [ -n "${DISPLAY:-}" ]; then
  mono "$BIN/ReceiveBridge.exe"
else
  xvfb-run -a -s "-screen 0 1280x900x24" mono "$BIN/ReceiveBridge.exe"
fi
