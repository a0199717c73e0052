#!/usr/bin/env bash
# Installs what this machine lacks to build and run the program under Mono, then builds it.
set -euo pipefail
cd "$(dirname "$0")"
packages="mono-devel libmono-system-windows-forms4.0-cil libmono-i18n-cjk4.0-cil libmono-system-xml-linq4.0-cil fonts-ipafont-gothic xvfb xauth"
if ! dpkg -s $packages >/dev/null 2>&1; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq $packages >/dev/null
fi
# The program reads and writes Shift-JIS and parses dates as on Japanese Windows.
locale -a | grep -qix 'ja_JP.sjis' || localedef --no-warnings=ascii -f SHIFT_JIS -i ja_JP ja_JP.SJIS
dotnet build RateCheckerR.slnx -nologo -v q
