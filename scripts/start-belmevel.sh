#!/usr/bin/env bash
# Builds and starts Belmevel (LoginForm) under mono with the stand-ins it needs.
set -eu
. "$(dirname "$0")/standins.sh"
dotnet build "$root/Belmevel.sln" -nologo -v q
start_standins
bin=$root/002_Belmevel/src/bin/Debug/net48
[ -f "$bin/RandomValue/RandomNum.txt" ] || mono "$bin/RandomValue/RandomNum.exe"
cd "$bin"
if [ -n "${DISPLAY:-}" ]; then mono Belmevel.exe; else xvfb-run -a mono Belmevel.exe; fi
