#!/usr/bin/env bash
# Builds and starts Belmevel (LoginForm) under mono with the stand-ins it needs.
set -eu
. "$(dirname "$0")/standins.sh"
dotnet build "$root/Belmevel.sln" -nologo -v q
start_standins
bin=$(out Belmevel net48 002_Belmevel/src)
sed -i "1s/.*/127.0.0.1,$SQL_PORT\r/" "$bin/ServerName.txt"
[ -f "$bin/RandomValue/RandomNum.txt" ] || mono "$bin/RandomValue/RandomNum.exe"
cd "$bin"
if [ -n "${DISPLAY:-}" ]; then mono Belmevel.exe; else xvfb-run -a mono Belmevel.exe; fi
