#!/usr/bin/env bash
# Builds the solution and runs every test under mono + Xvfb, against stand-ins started fresh
# (a new, empty company database created from the shipped schema). Prints "N passed, N failed" last.
# Extra arguments go to the xunit runner (e.g. -class Belmevel.Tests.LoginTests).
set -eu
cd "$(dirname "$0")/.."
BELMEVEL_DATA=$(mktemp -d)
. scripts/standins.sh
dotnet build Belmevel.sln -nologo -v q
start_standins
bin=$(out Belmevel.Tests net48 tests)
# The runner sits beside the tests so that the program's start folder is the test folder.
cp -n "$(ls -d ~/.nuget/packages/xunit.runner.console/*/tools/net48 | sort -V | tail -n 1)"/* "$bin"/
sed -i "1s/.*/127.0.0.1,$SQL_PORT\r/" "$bin/ServerName.txt"
mkdir -p "$bin/RandomValue"; cp -n "$(out Belmevel net48 002_Belmevel/src)/RandomValue/RandomNum.exe" "$bin/RandomValue/"
[ -f "$bin/RandomValue/RandomNum.txt" ] || mono "$bin/RandomValue/RandomNum.exe"
# The results file decides: mono has been seen to hang in libgdiplus at exit after the run has finished.
(cd "$bin" && timeout -k 10 1800 xvfb-run -a mono xunit.console.exe Belmevel.Tests.dll -parallel none -noappdomain -xml "$BELMEVEL_DATA/results.xml" "$@") || true
python3 - "$BELMEVEL_DATA/results.xml" <<'PY'
import sys, xml.etree.ElementTree as ET
a = ET.parse(sys.argv[1]).getroot().find("assembly")
failed = int(a.get('failed')) + int(a.get('errors'))
print(f"{a.get('passed')} passed, {failed} failed, {a.get('skipped')} skipped")
sys.exit(1 if failed or int(a.get('passed')) == 0 else 0)
PY
