#!/usr/bin/env bash
# Stand-in for the suite's Oracle server: starts PostgreSQL 15 on 127.0.0.1 from a folder of its
# own and loads db/*.sql into a fresh database (the OracleClient stub talks to it). Idempotent:
# an existing cluster is reused, a running server is kept, the database is made anew each run.
set -euo pipefail
root=$(cd "$(dirname "$0")/.." && pwd)
data=${LD1001_PGDATA:-/var/tmp/ld1001-pg}
port=${LD1001_PGPORT:-55432}
as_pg() { if [ "$(id -u)" = 0 ]; then runuser -u postgres -- "$@"; else "$@"; fi; }
if [ ! -s "$data/PG_VERSION" ]; then
  mkdir -p "$data"
  [ "$(id -u)" = 0 ] && chown postgres: "$data"
  as_pg initdb -D "$data" -U postgres -E UTF8 --locale=C.UTF-8 --auth-local=trust --auth-host=scram-sha-256 >/dev/null
fi
if ! as_pg pg_ctl -D "$data" status >/dev/null 2>&1; then
  as_pg pg_ctl -D "$data" -w -l "$data/server.log" \
    -o "-c listen_addresses=127.0.0.1 -c port=$port -c unix_socket_directories=$data" start >/dev/null
fi
psql() { PGOPTIONS="-c client_min_messages=warning" as_pg /usr/bin/psql -X -q -v ON_ERROR_STOP=1 -h "$data" -p "$port" -U postgres "$@"; }
psql -d postgres -c "DROP DATABASE IF EXISTS ld1001 WITH (FORCE)"
psql -d postgres -c "DO \$\$BEGIN IF NOT EXISTS (SELECT 1 FROM pg_roles WHERE rolname='ld1001') THEN CREATE ROLE ld1001 LOGIN PASSWORD 'ld1001'; END IF; END\$\$"
psql -d postgres -c "CREATE DATABASE ld1001 OWNER ld1001"
for f in "$root"/db/schema.sql $(ls "$root"/db/*.sql | grep -v /schema.sql$); do
  psql -d ld1001 -c "SET ROLE ld1001" -f - < "$f"
done
echo "database ld1001 up on 127.0.0.1:$port"
