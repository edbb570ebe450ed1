#!/usr/bin/env bash
# Sourced by run.sh and test.sh: builds what is asked, gives a display (Xvfb where none is set)
# and starts the SQL Server stand-in, creating the company database when the data folder has none.
set -e
cd "$(dirname "${BASH_SOURCE[0]}")"
export MONO_IOMAP=all
dotnet build "$1" -nologo -v q
if [ -z "${DISPLAY:-}" ]; then
  export DISPLAY=:97
  pgrep -f "Xvfb $DISPLAY" >/dev/null || { Xvfb $DISPLAY -screen 0 1280x1024x24 >/dev/null 2>&1 & sleep 2; }
fi
bash printer.sh
[ -f stubs/SqlServer/SqlServer.vbproj ] || return 0
dotnet build stubs/SqlServer/SqlServer.vbproj -nologo -v q
if [ "${2:-}" = fresh ] || [ ! -f data/gartaza.db ]; then
  mono build/sqlserver/SqlServer.exe --create gartaza src/Database/schema.sql src/Database/seed.sql $(ls src/Database/seed.*.sql 2>/dev/null)
fi
if ! { [ -f build/sqlserver.pid ] && kill -0 "$(cat build/sqlserver.pid)" 2>/dev/null; }; then
  mono build/sqlserver/SqlServer.exe > build/sqlserver.log 2>&1 &
  echo $! > build/sqlserver.pid
  for i in $(seq 50); do grep -q listening build/sqlserver.log && break; sleep 0.2; done
fi
