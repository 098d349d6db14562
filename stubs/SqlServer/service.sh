#!/usr/bin/env bash
# Starts the SQL Server stand-in: MariaDB (Debian's mariadb-server, data in $SQLSERVER_DATA) and
# the TDS server of this folder on 127.0.0.1:1433, unless they already run. Installs nothing.
set -euo pipefail
here=$(cd "$(dirname "$0")" && pwd)
data=${SQLSERVER_DATA:-/var/lib/mysql-sqlserver}
sock=$data/mysqld.sock
log=${SQLSERVER_LOG:-/tmp/sqlserver-standin.log}

answers() { (exec 3<>"/dev/tcp/127.0.0.1/$1") 2>/dev/null; }

if [ ! -S "$sock" ] || ! mariadb-admin --socket="$sock" -uroot ping >/dev/null 2>&1; then
  if [ ! -d "$data/mysql" ]; then
    mkdir -p "$data"
    mariadb-install-db --user=root --datadir="$data" --auth-root-authentication-method=normal \
      --lower-case-table-names=1 >/dev/null
  fi
  # case-insensitive names and text, as SQL Server's default collation; backslashes are plain text;
  # an UPDATE's SET expressions all read the row's old values, as in SQL Server
  setsid mariadbd --user=root --datadir="$data" --socket="$sock" --skip-networking \
    --pid-file="$data/mysqld.pid" --log-error="$data/error.log" \
    --lower-case-table-names=1 --character-set-server=utf8mb4 \
    --collation-server=utf8mb4_uca1400_as_ci \
    --sql-mode=NO_BACKSLASH_ESCAPES,STRICT_TRANS_TABLES,NO_ENGINE_SUBSTITUTION,SIMULTANEOUS_ASSIGNMENT \
    --max-connections=500 --innodb-strict-mode=0 >/dev/null 2>&1 &
  for _ in $(seq 60); do mariadb-admin --socket="$sock" -uroot ping >/dev/null 2>&1 && break; sleep 0.5; done
fi
# master as a database; the stand-in's own table of T-SQL procedures, functions and triggers
mariadb --socket="$sock" -uroot -e "CREATE DATABASE IF NOT EXISTS master; CREATE DATABASE IF NOT EXISTS tds;
  CREATE TABLE IF NOT EXISTS tds.procedimentos (banco VARCHAR(64), nome VARCHAR(128), tipo VARCHAR(2), texto LONGTEXT,
  criado DATETIME, PRIMARY KEY (banco, nome)) CHARACTER SET utf8mb3 COLLATE utf8mb3_general_ci"

if ! answers 1433; then
  dotnet build "$here/SqlServer.csproj" -nologo -v q >/dev/null || dotnet build "$here/SqlServer.csproj" -nologo -v q
  dll=$(dotnet msbuild "$here/SqlServer.csproj" -nologo -getProperty:TargetPath)
  # runs from a copy, so that a later build of the solution does not write over it while it runs
  rm -rf "$data/servidor" && cp -r "$(dirname "$dll")" "$data/servidor"
  # Windows paths the SQL names (backups) are taken relative to run/, as the programs see them
  mkdir -p "$here/../../run"
  # detached from this script's output, so a caller reading it to its end is not held open
  (cd "$here/../../run" && SQLSERVER_SOCKET="$sock" setsid dotnet "$data/servidor/SqlServer.dll" &) </dev/null >>"$log" 2>&1
  for _ in $(seq 120); do answers 1433 && break; sleep 0.5; done
  answers 1433 || { echo "SQL Server stand-in did not start (see $log)" >&2; exit 1; }
fi
