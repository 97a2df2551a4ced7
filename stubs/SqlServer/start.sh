#!/usr/bin/env bash
# Starts the SQL Server stand-in (TDS on 127.0.0.1 -> SQLite), building it first if needed.
# usage: stubs/SqlServer/start.sh [port=1433] [datadir=/tmp/sqlserver-standin] [schemadir=<repo>/db]
# Runs in the foreground; put it in the background with `&` (it prints "listening on 127.0.0.1,PORT" when ready).
set -e
here="$(cd "$(dirname "$0")" && pwd)"
dll="$here/bin/Release/net10.0/SqlServer.dll"
if [ ! -f "$dll" ] || [ -n "$(find "$here" -maxdepth 1 \( -name '*.cs' -o -name '*.csproj' \) -newer "$dll")" ]; then
  dotnet build "$here/SqlServer.csproj" -c Release -nologo -v q >&2
fi
exec dotnet "$dll" "${1:-1433}" "${2:-${TMPDIR:-/tmp}/sqlserver-standin}" "${3:-$here/../../db}"
