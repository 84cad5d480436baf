#!/usr/bin/env bash
# Starts the MariaDB server that stands in for the host's SQL database, when it isn't running yet,
# with the settings Form1's SQL needs (lower_case_table_names=1, IGNORE_SPACE), then creates the
# database, its user and its tables. Data lives in MYDASHBOARD_DATA (default: .db in the project).
set -euo pipefail
here=$(cd "$(dirname "$0")" && pwd)
data=${MYDASHBOARD_DATA:-$here/../.db}
sock=$data/mysqld.sock
if ! mariadb-admin --socket="$sock" ping >/dev/null 2>&1; then
  if [ ! -d "$data/mysql" ]; then
    mkdir -p "$data"
    mariadb-install-db --user=root --datadir="$data" --lower-case-table-names=1 >/dev/null
  fi
  setsid mariadbd --user=root --datadir="$data" --socket="$sock" --port=3307 --bind-address=127.0.0.1 \
    --lower-case-table-names=1 --log-error="$data/error.log" --pid-file="$data/mysqld.pid" \
    --sql-mode=STRICT_TRANS_TABLES,ERROR_FOR_DIVISION_BY_ZERO,NO_ENGINE_SUBSTITUTION,IGNORE_SPACE </dev/null >/dev/null 2>&1 &
  for _ in $(seq 60); do
    mariadb-admin --socket="$sock" ping >/dev/null 2>&1 && break
    sleep 1
  done
fi
mariadb --socket="$sock" <<'SQL'
CREATE DATABASE IF NOT EXISTS mydashboard;
CREATE USER IF NOT EXISTS 'dashboard'@'localhost' IDENTIFIED BY 'dashboard';
CREATE USER IF NOT EXISTS 'dashboard'@'127.0.0.1' IDENTIFIED BY 'dashboard';
GRANT ALL ON mydashboard.* TO 'dashboard'@'localhost', 'dashboard'@'127.0.0.1';
SQL
mariadb --socket="$sock" mydashboard < "$here/schema.sql"
