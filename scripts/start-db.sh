#!/usr/bin/env bash
# Starts a private PostgreSQL cluster on loopback port ${DB_PORT:-55432} and (re)creates the
# database "cas" with orafce in its search_path and the schema of src/App_Data/schema.sql.
set -euo pipefail
root=$(cd "$(dirname "$0")/.." && pwd)
port=${DB_PORT:-55432}
dir=${DB_DIR:-/tmp/cas-pg}
bin=/usr/lib/postgresql/15/bin
as_pg() { if [ "$(id -u)" = 0 ]; then runuser -u postgres -- "$@"; else "$@"; fi; }
if [ ! -f "$dir/PG_VERSION" ]; then
  mkdir -p "$dir"; [ "$(id -u)" = 0 ] && chown postgres "$dir"
  as_pg "$bin/initdb" -D "$dir" -A trust -U postgres >/dev/null
fi
if ! as_pg "$bin/pg_ctl" -D "$dir" status >/dev/null 2>&1; then
  as_pg "$bin/pg_ctl" -D "$dir" -l "$dir/server.log" -w \
    -o "-p $port -k $dir -c listen_addresses=localhost" start >/dev/null
fi
psql=(env PGOPTIONS=-cclient_min_messages=warning psql -h localhost -p "$port" -U postgres -v ON_ERROR_STOP=1 -q)
"${psql[@]}" -c "DROP DATABASE IF EXISTS cas WITH (FORCE)" -c "CREATE DATABASE cas"
"${psql[@]}" -d cas -c "CREATE EXTENSION orafce" -c "ALTER DATABASE cas SET search_path = \"\$user\", public, oracle"
"${psql[@]}" -d cas -f "$root/src/App_Data/schema.sql"
echo "PostgreSQL: database cas on localhost:$port"
