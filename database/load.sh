#!/usr/bin/env bash
# Creates the suite's databases on the SQL Server stand-in and loads the schema scripts of this
# folder through its sqlcmd (MISTERCHEFNET.sql and then its parts, MISTERCHEFNET.<part>.sql). MISTERCHEFNET's schema also serves DRAVEDEX and SELLERIONET, the
# databases config/dravedex.ini and config/sellerionet.ini name. A database already present is
# left as it is, so running this again changes nothing; -f drops and loads them again.
#   database/load.sh [-f]       (starts the stand-in through stubs/SqlServer/service.sh)
set -euo pipefail
here=$(cd "$(dirname "$0")" && pwd)
stub=$here/../stubs/SqlServer
"$stub/service.sh"
sql() { "$stub/sqlcmd.sh" -S localhost -U sa "$@"; }
again=${1:-}
load() {
  local db=$1; shift
  if [ "$again" = -f ]; then sql -d master -Q "DROP DATABASE [$db]" >/dev/null 2>&1 || true; fi
  if sql -d master -Q "SELECT name FROM sysdatabases WHERE name = '$db'" | grep -ix "$db" >/dev/null; then
    echo "$db: present"
  else
    sql -d master -Q "CREATE DATABASE [$db]" >/dev/null
    for file in "$@"; do sql -d "$db" -i "$file" >/dev/null; done
    echo "$db: loaded"
  fi
}
# MISTERCHEFNET.sql, then the files of its parts (MISTERCHEFNET.<part>.sql) in name order
shopt -s nullglob
main=("$here/MISTERCHEFNET.sql" "$here"/MISTERCHEFNET.*.sql)
load MISTERCHEFNET "${main[@]}"
load MISTERCHEFNETFOTOS "$here/MISTERCHEFNETFOTOS.sql"
# the photo database under the name the quick backup gives it
load SELLERIONETFOTOS "$here/MISTERCHEFNETFOTOS.sql"
load DRAVEDEX "${main[@]}"
load SELLERIONET "${main[@]}"
# the vendor's support database, which 019's support screens reach through the consultasmaster service
load MASTERNET "$here/SUPORTE.sql"
