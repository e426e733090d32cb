#!/bin/bash
# Stands in for starting SQL Server Express: starts MariaDB (private data folder) and the TDS stand-in.
# Idempotent; returns once both listen. Port: src/serverName.txt (host,port). Env overrides:
# VELDAVIK_DB (data folder), VELDAVIK_PORT, VELDAVIK_SOCK (the user instance's Unix socket).
set -e
here="$(cd "$(dirname "$0")" && pwd)"
data="${VELDAVIK_DB:-/tmp/veldavik-mariadb}"
port="${VELDAVIK_PORT:-$(head -n1 "$here/../../src/serverName.txt" 2>/dev/null | tr -d '\r' | sed -n 's/^.*,\([0-9]*\).*$/\1/p')}"; port="${port:-14330}"
export VELDAVIK_SOCK="${VELDAVIK_SOCK:-/tmp/veldavik-sqlserver.sock}"
export VELDAVIK_MYSQL_SOCK="$data/mysql.sock"
sql() { mariadb --protocol=socket -S "$VELDAVIK_MYSQL_SOCK" -uroot "$@"; }
if ! sql -e 'select 1' >/dev/null 2>&1; then
  if [ ! -d "$data/db/mysql" ]; then
    mkdir -p "$data/db"
    mariadb-install-db --user=root --datadir="$data/db" --auth-root-authentication-method=normal >"$data/install.log" 2>&1
  fi
  (setsid mariadbd --user=root --datadir="$data/db" --socket="$VELDAVIK_MYSQL_SOCK" --skip-networking \
     --pid-file="$data/mariadb.pid" --lower-case-table-names=1 --character-set-server=utf8mb4 \
     --collation-server=utf8mb4_unicode_ci --sql-mode=NO_ENGINE_SUBSTITUTION,NO_BACKSLASH_ESCAPES \
     --log-error="$data/error.log" </dev/null >/dev/null 2>&1 &)
  for i in $(seq 1 120); do sql -e 'select 1' >/dev/null 2>&1 && break; sleep 0.5; done
  sql -e 'select 1' >/dev/null
fi
if [ -z "$(sql -N -e "show databases like 'pharma'")" ]; then
  sql -e 'create database pharma'
  [ -f "$here/../../src/pharma.sql" ] && sql pharma < "$here/../../src/pharma.sql"
fi
listening() { (exec 3<>"/dev/tcp/127.0.0.1/$port") 2>/dev/null; }
if ! listening; then
  dotnet build "$here/SqlServer.vbproj" -c Release -v q -nologo -o "$here/bin/out" >"$data/build.log" 2>&1 || { cat "$data/build.log"; exit 1; }
  setsid dotnet "$here/bin/out/SqlServer.dll" "$port" </dev/null >"$data/sqlserver.log" 2>&1 &
  echo $! >"$data/sqlserver.pid"
  for i in $(seq 1 120); do listening && break; sleep 0.25; done
  listening || { cat "$data/sqlserver.log"; exit 1; }
fi
