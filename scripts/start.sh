#!/usr/bin/env bash
# Starts FlowViewer here: Mono with the settings in env.sh, under Xvfb when there is no display.
# With the stand-in device built, it also makes the virtual serial pair /dev/ttyUSB90 <->
# /dev/ttyUSB91 and starts the device on /dev/ttyUSB91 with the units given as arguments
# (default: A:MC B:L C:M). Choose /dev/ttyUSB90 in 設定 > ポート設定.
set -eu
source "$(dirname "$0")/env.sh"
cd "$FV_ROOT"
dotnet build src/FlowViewer.vbproj -nologo -v q
pids=()
trap 'kill "${pids[@]}" 2>/dev/null || true' EXIT
if [ -f stubs/FlowDevice/FlowDevice.vbproj ]; then
  dotnet build stubs/FlowDevice/FlowDevice.vbproj -nologo -v q
  socat pty,link=/dev/ttyUSB90,raw,echo=0 pty,link=/dev/ttyUSB91,raw,echo=0 & pids+=($!)
  sleep 1
  mono stubs/FlowDevice/bin/Debug/net48/FlowDevice.exe /dev/ttyUSB91 ${@:-A:MC B:L C:M} & pids+=($!)
fi
if [ -n "${DISPLAY:-}" ]; then
  mono src/bin/Debug/net48/FlowViewer.exe
else
  xvfb-run -a -s "-screen 0 1280x1024x24" mono src/bin/Debug/net48/FlowViewer.exe
fi
