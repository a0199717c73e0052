#!/usr/bin/env bash
# Builds, then runs the tests under mono on a private Xvfb display, as the program runs.
set -euo pipefail
cd "$(dirname "$0")"
bash setup.sh
runner="$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
exec 3< <(Xvfb -displayfd 1 -screen 0 1280x1024x24 -dpi 96 -nolisten tcp 2>/dev/null)
xvfb=$!
read -r display <&3
# The stand-in of the travel site, reached through http_proxy as the program reaches the site.
port=$(python3 -c 'import socket; s = socket.socket(); s.bind(("127.0.0.1", 0)); print(s.getsockname()[1])')
mono stubs/TravelSite/bin/Debug/net48/TravelSite.exe "$port" &
site=$!
trap 'kill $xvfb $site' EXIT
set +e
DISPLAY=":$display" LANG=ja_JP.SJIS MONO_IOMAP=all http_proxy="http://127.0.0.1:$port" timeout 1800 mono "$runner" tests/bin/Debug/net48/RateCheckerR.Tests.dll -noshadow -parallel none | tee /tmp/xunit.$$.log
status=${PIPESTATUS[0]}
set -e
grep -o 'Total: [0-9]*, Errors: [0-9]*, Failed: [0-9]*' /tmp/xunit.$$.log | awk -F'[:,] *' '{print "xunit: " $2-$6-$4 " passed, " $6+$4 " failed"}'
rm -f /tmp/xunit.$$.log
exit "$status"
