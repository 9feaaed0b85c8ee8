#!/bin/sh
# Stand-in for the ORCA receipt system's database server, which can't be had here. Starts a
# PostgreSQL server of its own on 127.0.0.1 (port $ORCA_PORT, 54320 by default; its data in
# $ORCA_PGDATA) unless one answers there, first stopping one of its own that no longer answers,
# then creates the database orca afresh, with the user orca and the password orca, from
# schema.sql and data.sql. Run it as root.
set -e
PORT=${ORCA_PORT:-54320}
DATA=${ORCA_PGDATA:-/tmp/orca-pgdata}
DIR=$(cd "$(dirname "$0")" && pwd)
BIN=$(ls -d /usr/lib/postgresql/*/bin | sort -V | tail -n 1)
if ! "$BIN/pg_isready" -q -h 127.0.0.1 -p "$PORT"; then
    if [ ! -s "$DATA/PG_VERSION" ]; then
        mkdir -p "$DATA" && chown postgres "$DATA"
        su postgres -c "$BIN/initdb -D $DATA -U postgres -E UTF8 --locale=C --auth-local=trust --auth-host=scram-sha-256" >/dev/null
    fi
    PID=$(head -n 1 "$DATA/postmaster.pid" 2>/dev/null || true)
    if [ -n "$PID" ] && grep -qs postgres "/proc/$PID/comm"; then
        su postgres -c "$BIN/pg_ctl -D $DATA -m immediate -w stop" >/dev/null
    fi
    su postgres -c "$BIN/pg_ctl -D $DATA -l $DATA/log -w -o \"-p $PORT -k /tmp -c listen_addresses=127.0.0.1\" start" >/dev/null
fi
ADMIN="psql -h /tmp -p $PORT -U postgres -d postgres -q -v ON_ERROR_STOP=1"
$ADMIN -c "DROP DATABASE IF EXISTS orca WITH (FORCE)" -c "DROP ROLE IF EXISTS orca" \
       -c "CREATE ROLE orca LOGIN PASSWORD 'orca'" -c "CREATE DATABASE orca OWNER orca ENCODING 'UTF8'"
PGPASSWORD=orca psql -h 127.0.0.1 -p "$PORT" -U orca -d orca -q -v ON_ERROR_STOP=1 -f "$DIR/schema.sql" -f "$DIR/data.sql"
echo "ORCA stand-in database: 127.0.0.1 port $PORT, database orca, user orca, password orca"
