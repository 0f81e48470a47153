#!/usr/bin/env bash
# Stops what start.sh started: the SQL Server stand-in, then the private MariaDB (if start.sh started one).
data="${UNIVERSAL_DATA:-/var/tmp/universal-sqlserver}"
if [ -f "$data/sqlserver.pid" ]; then
  pid="$(cat "$data/sqlserver.pid")"
  kill "$pid" 2>/dev/null && for _ in $(seq 1 20); do kill -0 "$pid" 2>/dev/null || break; sleep 0.25; done
  rm -f "$data/sqlserver.pid"
fi
if [ -f "$data/mariadb.pid" ] && [ -S "$data/mysqld.sock" ]; then
  mariadb-admin --defaults-file="$data/my.cnf" -uroot shutdown
fi
exit 0
