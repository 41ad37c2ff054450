#!/usr/bin/env bash
# Starts the local stand-ins the programs need on 127.0.0.1 (sourced by the start scripts and the tests).
# SQL Server stand-in: port $SQL_PORT (default 14330, as ServerName.txt names it); data in $BELMEVEL_DATA.
# With BelmevelBuildRoot set, the builds are looked for there (see Directory.Build.props).
root=$(cd "$(dirname "${BASH_SOURCE[0]}")/.." && pwd)
export BELMEVEL_DATA=${BELMEVEL_DATA:-$root/data}
export SQL_PORT=${SQL_PORT:-14330}
export MONO_IOMAP=all LANG=en_US.UTF-8
mkdir -p "$BELMEVEL_DATA"
out() { # out PROJECT FRAMEWORK: the build output folder of a project
  if [ -n "${BelmevelBuildRoot:-}" ]; then echo "$BelmevelBuildRoot/bin/$1/Debug/$2"; else echo "$root/$3/bin/Debug/$2"; fi
}
start_standins() {
  local log=$BELMEVEL_DATA/sqlserver.log
  dotnet "$(out SqlServer net10.0 stubs/SqlServer)/SqlServer.dll" "$SQL_PORT" "$BELMEVEL_DATA" "$root/002_Belmevel/src/Database/Belmevel.sql" >"$log" 2>&1 &
  STANDIN_PIDS="$!"
  for _ in $(seq 1 100); do grep -q "listening" "$log" 2>/dev/null && break; sleep 0.1; done
  trap 'kill $STANDIN_PIDS 2>/dev/null' EXIT
}
