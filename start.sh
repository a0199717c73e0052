#!/usr/bin/env bash
# Builds the program, places the stand-in of the background module beside it, starts the stand-in
# of the travel site, then starts the program from its program folder as on Japanese Windows.
set -euo pipefail
cd "$(dirname "$0")"
bash setup.sh
cp stubs/RateModule/bin/Debug/net48/RateModule.exe RateCheckerR/bin/Debug/net48/
# The stand-in of the travel site, reached through http_proxy; it stops with the program.
port=${TRAVEL_SITE_PORT:-8087}
mono stubs/TravelSite/bin/Debug/net48/TravelSite.exe "$port" &
trap "kill $!" EXIT
cd RateCheckerR/bin/Debug/net48
LANG=ja_JP.SJIS MONO_IOMAP=all http_proxy="http://127.0.0.1:$port" mono RateCheckerR.exe
