#!/usr/bin/env bash
# Stand-in for the clinic's database server: starts Debian's MariaDB on 127.0.0.1 with a data
# folder of its own, waits until it answers, and creates the user that the project's connection
# setting (BRARITO_DB, see README) names by default. Running it again while it runs does nothing.
set -e
data=${BRARITO_DB_DATA:-/tmp/brarito-mariadb}
port=${BRARITO_DB_PORT:-3306}
sock="$data/mysqld.sock"
ping() { mariadb-admin --socket="$sock" -uroot ping >/dev/null 2>&1; }

if ! ping; then
  if [ ! -d "$data/mysql" ]; then
    mkdir -p "$data"
    mariadb-install-db --user=root --datadir="$data" --auth-root-authentication-method=socket >/dev/null
  fi
  setsid mariadbd --user=root --datadir="$data" --socket="$sock" --port="$port" \
    --bind-address=127.0.0.1 --pid-file="$data/mysqld.pid" --log-error="$data/error.log" \
    --character-set-server=utf8mb4 --collation-server=utf8mb4_general_ci </dev/null >/dev/null 2>&1 &
  for _ in $(seq 1 60); do ping && break; sleep 1; done
  ping || { echo "MariaDB did not start; see $data/error.log" >&2; exit 1; }
fi

mariadb --socket="$sock" -uroot <<'SQL'
CREATE USER IF NOT EXISTS 'brarito'@'127.0.0.1' IDENTIFIED BY 'brarito';
CREATE USER IF NOT EXISTS 'brarito'@'localhost' IDENTIFIED BY 'brarito';
GRANT ALL PRIVILEGES ON *.* TO 'brarito'@'127.0.0.1';
GRANT ALL PRIVILEGES ON *.* TO 'brarito'@'localhost';
FLUSH PRIVILEGES;
SQL
echo "MariaDB answers on 127.0.0.1:$port (user brarito)"
