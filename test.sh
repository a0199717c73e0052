#!/usr/bin/env bash
# Builds, then runs the tests under mono on a private Xvfb display, as the program runs.
set -euo pipefail
cd "$(dirname "$0")"
bash setup.sh
runner="$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
exec 3< <(Xvfb -displayfd 1 -screen 0 1280x1024x24 -dpi 96 -nolisten tcp 2>/dev/null)
xvfb=$!
read -r display <&3
trap 'kill $xvfb' EXIT
set +e
DISPLAY=":$display" LANG=ja_JP.SJIS MONO_IOMAP=all timeout 1800 mono "$runner" tests/bin/Debug/net48/RateCheckerR.Tests.dll -noshadow -parallel none | tee /tmp/xunit.$$.log
status=${PIPESTATUS[0]}
set -e
grep -o 'Total: [0-9]*, Errors: [0-9]*, Failed: [0-9]*' /tmp/xunit.$$.log | awk -F'[:,] *' '{print "xunit: " $2-$6-$4 " passed, " $6+$4 " failed"}'
rm -f /tmp/xunit.$$.log
exit "$status"
