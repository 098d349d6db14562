#!/usr/bin/env bash
# sqlcmd for the SQL Server stand-in: runs a T-SQL file (batches split at GO lines) or a query
# through Mono's SqlClient, as the suite connects. Needs service.sh to have started the server.
#   stubs/SqlServer/sqlcmd.sh [-S server] [-d database] [-U user] [-P password] (-i file | -Q query)
set -euo pipefail
here=$(cd "$(dirname "$0")" && pwd)
exe=$here/bin/sqlcmd.exe
if [ ! -f "$exe" ] || [ "$here/sqlcmd/Sqlcmd.cs" -nt "$exe" ]; then
  mkdir -p "$here/bin"
  mcs -nologo -out:"$exe" -r:System.Data "$here/sqlcmd/Sqlcmd.cs"
fi
exec mono "$exe" "$@"
