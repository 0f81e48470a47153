#!/usr/bin/env bash
# Stops what start.sh started: the SQL Server stand-in, then the private MariaDB (if start.sh started one).
data="${UNIVERSAL_DATA:-/var/tmp/universal-sqlserver}"
if [ -f "$data/sqlserver.pid" ]; then
  pid="$(cat "$data/sqlserver.pid")"
  # Only the stand-in that start.sh started: a pid left from before a restart may be another program's.
  if grep -q SqlServer.exe "/proc/$pid/cmdline" 2>/dev/null; then
    kill "$pid" && for _ in $(seq 1 20); do kill -0 "$pid" 2>/dev/null || break; sleep 0.25; done
  fi
  rm -f "$data/sqlserver.pid"
fi
if [ -f "$data/mariadb.pid" ] && [ -S "$data/mysqld.sock" ]; then
  mariadb-admin --defaults-file="$data/my.cnf" -uroot shutdown 2>/dev/null || true
fi
exit 0
