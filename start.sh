#!/usr/bin/env bash
# Builds the program, places the stand-in of the background module beside it, then starts it from
# its program folder as on Japanese Windows.
set -euo pipefail
cd "$(dirname "$0")"
bash setup.sh
cp stubs/RateModule/bin/Debug/net48/RateModule.exe 003_RateCheckerR/src/bin/Debug/net48/
cd 003_RateCheckerR/src/bin/Debug/net48
LANG=ja_JP.SJIS MONO_IOMAP=all exec mono RateCheckerR.exe
