#!/usr/bin/env bash
# MariaDB server for Dranotra, standing in for its Oracle server: data in .run/mariadb, listening on 127.0.0.1:3306 (or $DRANOTRA_DB_PORT).
#   start : (idempotent) creates the data folder, starts the server, creates the user dranotra / dranotra and its
#           database dranotra (an Oracle user owns its schema) and loads db/*.sql when the database is new.
#   reset : drops the database dranotra and loads it again from db/*.sql (the tests call it before each class).
#   stop  : stops the server.
set -euo pipefail
top=$(cd "$(dirname "$0")/.." && pwd)
run=$top/.run
data=$run/mariadb
sock=$run/mariadb.sock
pid=$run/mariadb.pid
client() { mariadb --no-defaults --socket="$sock" -u root "$@"; }
answers() { mariadb-admin --no-defaults --socket="$sock" -u root ping >/dev/null 2>&1; }

# The database from db/ in one client call: tables, the TO_DATE function, the rows of a first start.
load() {
  { echo "drop database if exists dranotra; create database dranotra character set utf8mb4 collate utf8mb4_general_ci;"
    echo "use dranotra;"
    cat "$top"/db/*.sql
  } | client
}

case "${1:-}" in
  start)
    mkdir -p "$run"
    if ! answers; then
      [ -d "$data/mysql" ] || mariadb-install-db --no-defaults --user=root --datadir="$data" --skip-test-db \
        --auth-root-authentication-method=socket >"$run/mariadb-install.log" 2>&1
      # NO_BACKSLASH_ESCAPES: a backslash in the program's string literals is a plain character (Windows paths).
      # The innodb settings trade durability for speed (a test server).
      setsid mariadbd --no-defaults --user=root --datadir="$data" --socket="$sock" --pid-file="$pid" \
        --bind-address=127.0.0.1 --port="${DRANOTRA_DB_PORT:-3306}" --skip-name-resolve --log-error="$run/mariadb.err" \
        --character-set-server=utf8mb4 --collation-server=utf8mb4_general_ci \
        --sql-mode=STRICT_TRANS_TABLES,ERROR_FOR_DIVISION_BY_ZERO,NO_AUTO_CREATE_USER,NO_ENGINE_SUBSTITUTION,NO_BACKSLASH_ESCAPES \
        --innodb-flush-log-at-trx-commit=2 --innodb-doublewrite=0 --innodb-file-per-table=0 \
        </dev/null >/dev/null 2>&1 &
      for i in $(seq 60); do answers && break; sleep 0.5; done
      answers || { echo "mariadb did not start, see $run/mariadb.err" >&2; exit 1; }
    fi
    client -e "create user if not exists 'dranotra'@'localhost' identified by 'dranotra';
      create user if not exists 'dranotra'@'127.0.0.1' identified by 'dranotra';
      grant all on dranotra.* to 'dranotra'@'localhost'; grant all on dranotra.* to 'dranotra'@'127.0.0.1';"
    [ -n "$(client -N -e "show databases like 'dranotra'")" ] || load
    ;;
  reset)
    load
    ;;
  stop)
    if answers; then
      mariadb-admin --no-defaults --socket="$sock" -u root shutdown
    fi
    ;;
  *)
    echo "usage: $0 start|reset|stop" >&2
    exit 2
    ;;
esac
