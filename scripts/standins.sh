#!/usr/bin/env bash
# Starts the local stand-ins the programs need on 127.0.0.1 (sourced by the start scripts and the tests).
# SQL Server stand-in: port 14330 (ServerName.txt names it); data in $BELMEVEL_DATA (default ./data).
root=$(cd "$(dirname "${BASH_SOURCE[0]}")/.." && pwd)
export BELMEVEL_DATA=${BELMEVEL_DATA:-$root/data}
export MONO_IOMAP=all LANG=en_US.UTF-8
mkdir -p "$BELMEVEL_DATA"
sqlserver=$root/stubs/SqlServer/bin/Debug/net10.0/SqlServer.dll
start_standins() {
  local log=$BELMEVEL_DATA/sqlserver.log
  dotnet "$sqlserver" 14330 "$BELMEVEL_DATA" "$root/002_Belmevel/src/Database/Belmevel.sql" >"$log" 2>&1 &
  STANDIN_PIDS="$!"
  for _ in $(seq 1 100); do grep -q "listening" "$log" 2>/dev/null && break; sleep 0.1; done
  trap 'kill $STANDIN_PIDS 2>/dev/null' EXIT
}
