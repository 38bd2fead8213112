#!/bin/bash
# Starts the local MariaDB server that stands in for SQL Server (see stubs/SqlClient) and creates
# the database from db/schema.sql and db/seed.sql if it doesn't exist yet. Safe to call again.
# Settings: WINCM_DB_PORT (3306), WINCM_DB_NAME (wincm), WINCM_DB_USER (wincm), WINCM_DB_PASSWORD (wincm).
set -e
DIR="$(cd "$(dirname "$0")" && pwd)"
D="$(dirname "$DIR")/.db"
PORT="${WINCM_DB_PORT:-3306}"
NAME="${WINCM_DB_NAME:-wincm}"
USER_="${WINCM_DB_USER:-wincm}"
PASS="${WINCM_DB_PASSWORD:-wincm}"
ROOT=(mariadb --protocol=tcp -h127.0.0.1 -P"$PORT" -uroot)
exec 9>/tmp/wincm-db-start.lock
flock 9

# Root may log in over TCP without a password (only on 127.0.0.1), so that a second checkout
# can use a server the first one started.
if ! mariadb-admin --protocol=tcp -h127.0.0.1 -P"$PORT" -uroot ping >/dev/null 2>&1; then
  mkdir -p "$D/data" "$D/run"
  if [ ! -d "$D/data/mysql" ]; then
    mariadb-install-db --user=root --datadir="$D/data" --auth-root-authentication-method=normal --skip-test-db >"$D/install.log" 2>&1
  fi
  setsid mariadbd --user=root --datadir="$D/data" --bind-address=127.0.0.1 --port="$PORT" --socket="$D/run/mysqld.sock" \
    --pid-file="$D/run/mysqld.pid" --log-error="$D/err.log" --sql-mode=MSSQL --max-allowed-packet=64M \
    --character-set-server=utf8mb4 --collation-server=utf8mb4_uca1400_as_ci >/dev/null 2>&1 9>&- &
  for i in $(seq 1 100); do
    mariadb-admin --protocol=tcp -h127.0.0.1 -P"$PORT" -uroot ping >/dev/null 2>&1 && break
    sleep 0.2
  done
  mariadb-admin --protocol=tcp -h127.0.0.1 -P"$PORT" -uroot ping >/dev/null || { cat "$D/err.log"; exit 1; }
fi

if [ -z "$("${ROOT[@]}" -N -e "SELECT 1 FROM information_schema.schemata WHERE schema_name = '$NAME'")" ]; then
  "${ROOT[@]}" -e "CREATE DATABASE \`$NAME\` CHARACTER SET utf8mb4 COLLATE utf8mb4_uca1400_as_ci;
    CREATE USER IF NOT EXISTS '$USER_'@'127.0.0.1' IDENTIFIED BY '$PASS';
    CREATE USER IF NOT EXISTS '$USER_'@'localhost' IDENTIFIED BY '$PASS';
    GRANT ALL ON \`$NAME\`.* TO '$USER_'@'127.0.0.1';
    GRANT ALL ON \`$NAME\`.* TO '$USER_'@'localhost';"
  cat "$DIR/schema.sql" "$DIR/seed.sql" | "${ROOT[@]}" "$NAME" || { "${ROOT[@]}" -e "DROP DATABASE \`$NAME\`"; exit 1; }
  echo "Datenbank $NAME angelegt."
fi
echo "MariaDB auf 127.0.0.1:$PORT, Datenbank $NAME."
