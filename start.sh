#!/usr/bin/env bash
# Builds the program, then starts it from its program folder as on Japanese Windows.
set -euo pipefail
cd "$(dirname "$0")"
bash setup.sh
cd 003_RateCheckerR/src/bin/Debug/net48
LANG=ja_JP.SJIS MONO_IOMAP=all exec mono RateCheckerR.exe
