#!/usr/bin/env bash
# Builds FlowViewer, its stand-ins and its tests, and runs the tests under Mono and Xvfb.
set -eu
source "$(dirname "$0")/env.sh"
cd "$FV_ROOT"
dotnet build tests/FlowViewer.Tests/FlowViewer.Tests.vbproj -nologo -v q
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
# A clean settings and documents folder for each run.
export HOME="$FV_TMP/home" XDG_CONFIG_HOME="$FV_TMP/home/.config"
mkdir -p "$XDG_CONFIG_HOME"
run() {
  timeout 1500 xvfb-run -a -s "-screen 0 1280x1024x24" \
    mono "$runner" tests/FlowViewer.Tests/bin/Debug/net48/FlowViewer.Tests.dll -parallel none "$@" 2>&1 | tee "$FV_TMP/test.log"
  return "${PIPESTATUS[0]}"
}
# Mono's X11 start-up now and then fails under a new Xvfb (XplatUIX11.SetDisplay): run again then
# (up to three times in all).
for try in 1 2 3; do
  rc=0; run "$@" || rc=$?
  [ "$rc" -ne 0 ] && [ "$try" -lt 3 ] && grep -q "XplatUIX11.SetDisplay" "$FV_TMP/test.log" || exit "$rc"
  echo "X11 start-up failed; running again"
done
