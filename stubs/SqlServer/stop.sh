#!/bin/bash
# Stands in for stopping SQL Server Express: stops the TDS stand-in and MariaDB started by start.sh.
data="${VELDAVIK_DB:-/tmp/veldavik-mariadb}"
[ -f "$data/sqlserver.pid" ] && kill "$(cat "$data/sqlserver.pid")" 2>/dev/null; rm -f "$data/sqlserver.pid"
[ -f "$data/mariadb.pid" ] && kill "$(cat "$data/mariadb.pid")" 2>/dev/null
true
