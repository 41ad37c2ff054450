#!/usr/bin/env bash
# Builds and starts ProjectLorneTo (frmEInvoice) under mono with the stand-ins it needs.
set -eu
. "$(dirname "$0")/standins.sh"
dotnet build "$root/Belmevel.sln" -nologo -v q
start_standins
bin=$(out ProjectLorneTo net48 001_ProjectLorneTo/src)
sed -i "1s/.*/127.0.0.1,$SQL_PORT\r/" "$bin/ServerName.txt"
cd "$bin"
if [ -n "${DISPLAY:-}" ]; then mono ProjectLorneTo.exe; else xvfb-run -a mono ProjectLorneTo.exe; fi
