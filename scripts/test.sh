#!/usr/bin/env bash
# Builds the solution and runs every test under mono + Xvfb. Prints "N passed, N failed" last.
set -eu
cd "$(dirname "$0")/.."
export MONO_IOMAP=all LANG=en_US.UTF-8
dotnet build Belmevel.sln -nologo -v q
runner=$(ls -d ~/.nuget/packages/xunit.runner.console/*/tools/net48 | sort -V | tail -n 1)/xunit.console.exe
out=$(mktemp -d)
status=0
xvfb-run -a mono "$runner" tests/bin/Debug/net48/Belmevel.Tests.dll -parallel none -noappdomain -xml "$out/results.xml" || status=$?
python3 - "$out/results.xml" <<'PY'
import sys, xml.etree.ElementTree as ET
a = ET.parse(sys.argv[1]).getroot().find("assembly")
print(f"{a.get('passed')} passed, {int(a.get('failed')) + int(a.get('errors'))} failed, {a.get('skipped')} skipped")
PY
exit $status
