#!/usr/bin/env bash
# Starts the local PostgreSQL that stands in for SQL Server, on 127.0.0.1:55432, and on the first run
# creates its data folder and the database drabedex from db/schema.sql. Run as root; idempotent.
# Stop it with: su postgres -c "/usr/lib/postgresql/15/bin/pg_ctl -D /var/lib/postgresql/drabedex stop"
set -e
bin=$(ls -d /usr/lib/postgresql/*/bin | sort -V | tail -n 1)
data=/var/lib/postgresql/drabedex
run=/var/lib/postgresql/drabedex-run
id postgres >/dev/null 2>&1 || useradd --system --home-dir /var/lib/postgresql postgres
mkdir -p "$data" "$run"
chown postgres "$data" "$run"
chmod 700 "$data"
[ -f "$data/PG_VERSION" ] || su postgres -c "$bin/initdb -D $data -U postgres -A trust -E UTF8 --no-locale" >/dev/null
su postgres -c "$bin/pg_ctl -D $data status" >/dev/null ||
    su postgres -c "$bin/pg_ctl -D $data -l $data/log -w -o '-p 55432 -k $run -c listen_addresses=127.0.0.1' start" >/dev/null
psql="psql -h 127.0.0.1 -p 55432 -U postgres -v ON_ERROR_STOP=1 -q"
if [ -z "$($psql -tAc "SELECT 1 FROM pg_database WHERE datname = 'drabedex'")" ]; then
    $psql -c "CREATE DATABASE drabedex ENCODING 'UTF8' TEMPLATE template0"
    $psql -d drabedex -f "$(dirname "$0")/schema.sql"
fi
