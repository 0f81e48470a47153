#!/usr/bin/env bash
# Starts the SQL Server stand-in (stubs/SqlServer, see README.md) and the MariaDB it hands the SQL on to.
# Builds nothing: run `dotnet build Universal.sln` first. MariaDB: where nothing listens on
# 127.0.0.1:3306 yet, a private instance is set up and started with its data under $UNIVERSAL_DATA
# (default /var/tmp/universal-sqlserver; lower_case_table_names=1, case-insensitive collation). The
# login universal/universal and its database `universal` (connectionmysql.txt) are made to exist.
# Then the stand-in runs under mono in the background; this waits until it listens. stop.sh ends both.
set -euo pipefail
here="$(cd "$(dirname "$0")" && pwd)"
data="${UNIVERSAL_DATA:-/var/tmp/universal-sqlserver}"
exe="$here/bin/${CONFIGURATION:-Debug}/net48/SqlServer.exe"
mkdir -p "$data"

listening() { (exec 3<>"/dev/tcp/127.0.0.1/$1") 2>/dev/null; }
waitfor() { for _ in $(seq 1 "$2"); do listening "$1" && return 0; sleep 0.5; done; return 1; }

[ -f "$exe" ] || { echo "start.sh: $exe is missing; run dotnet build Universal.sln first" >&2; exit 1; }

# The licence server stands in as catalog `online` (connection.onlinecon) with an empty REGTABLE:
# it holds no registration, so every activation and registration check is refused.
login="CREATE USER IF NOT EXISTS 'universal'@'127.0.0.1' IDENTIFIED BY 'universal';
CREATE USER IF NOT EXISTS 'universal'@'localhost' IDENTIFIED BY 'universal';
GRANT ALL PRIVILEGES ON *.* TO 'universal'@'127.0.0.1' WITH GRANT OPTION;
GRANT ALL PRIVILEGES ON *.* TO 'universal'@'localhost' WITH GRANT OPTION;
CREATE DATABASE IF NOT EXISTS universal;
CREATE DATABASE IF NOT EXISTS online;
CREATE TABLE IF NOT EXISTS online.regtable (uid varchar(150), company varchar(500), address varchar(1000),
  softtype varchar(50), recordlimit int, stopdate datetime, package varchar(200), macid varchar(100), gst varchar(50));"

if ! listening 3306; then
  cnf="$data/my.cnf"
  cat >"$cnf" <<CNF
[mariadbd]
datadir=$data/mariadb
socket=$data/mysqld.sock
pid-file=$data/mariadb.pid
log-error=$data/mariadb.log
port=3306
bind-address=127.0.0.1
skip-name-resolve
lower_case_table_names=1
character-set-server=utf8mb4
collation-server=utf8mb4_general_ci
max_connections=1000
[client]
socket=$data/mysqld.sock
CNF
  if [ ! -d "$data/mariadb/mysql" ]; then
    mariadb-install-db --defaults-file="$cnf" --user=root --auth-root-authentication-method=socket \
      --skip-test-db >"$data/mariadb-install.log" 2>&1 || { cat "$data/mariadb-install.log" >&2; exit 1; }
  fi
  setsid nohup mariadbd --defaults-file="$cnf" --user=root </dev/null >/dev/null 2>&1 &
  waitfor 3306 120 || { echo "start.sh: MariaDB did not start" >&2; tail -20 "$data/mariadb.log" >&2; exit 1; }
  mariadb --defaults-file="$cnf" -uroot -e "$login"
else
  # A MariaDB that was already running (a private one of an earlier start, or the system's).
  [ -S "$data/mysqld.sock" ] && mariadb --defaults-file="$data/my.cnf" -uroot -e "$login" 2>/dev/null \
    || mariadb -uroot -e "$login" 2>/dev/null || true
fi

lctn="$(mariadb -h127.0.0.1 -P3306 -uuniversal -puniversal -N -e 'SELECT @@lower_case_table_names' 2>/dev/null || true)"
[ "$lctn" = "1" ] || echo "start.sh: warning: the MariaDB on 127.0.0.1:3306 has lower_case_table_names=${lctn:-?}, not 1: table names are case-sensitive there" >&2

port="$(sed -n 's/.*key="Port" value="\([0-9]*\)".*/\1/p' "$exe.config" 2>/dev/null)"
port="${port:-1433}"
if listening "$port"; then
  echo "start.sh: something already listens on 127.0.0.1:$port; left as it is"
  exit 0
fi
cd "$(dirname "$exe")"
setsid nohup mono "$exe" </dev/null >"$data/sqlserver.log" 2>&1 &
echo $! >"$data/sqlserver.pid"
waitfor "$port" 60 || { echo "start.sh: the stand-in did not start" >&2; cat "$data/sqlserver.log" >&2; exit 1; }
echo "start.sh: SQL Server stand-in on 127.0.0.1:$port, MariaDB on 127.0.0.1:3306"
