#!/usr/bin/env bash
# Builds the program, starts the SQL Server stand-in on the sample database (127.0.0.1,14330,
# the DBCONN default) and then the program. The database file is made on the first start.
set -e
cd "$(dirname "$0")"
dotnet build ProjectMonitoring.slnx -c Release -nologo -v q
DB="${PM_DB:-$HOME/.projectmonitoring-sample.db}"
mono stubs/SqlServer/bin/Release/net48/SqlServer.exe --port 14330 --db "$DB" \
  002_ProjectMonitoringFinal/database/schema.sql 002_ProjectMonitoringFinal/database/sample.sql > /tmp/pm-sqlserver.log 2>&1 &
SERVER=$!
trap 'kill $SERVER 2>/dev/null' EXIT
until grep -q "listening on" /tmp/pm-sqlserver.log; do sleep 0.2; kill -0 $SERVER || { cat /tmp/pm-sqlserver.log; exit 1; }; done
# Money (c2) formats follow the culture: without a LANG mono shows the invariant sign "¤".
export LANG="${LANG:-en_US.UTF-8}"
MONO_IOMAP=all mono 002_ProjectMonitoringFinal/src/bin/Release/net48/ProjectMonitoringFinal.exe
