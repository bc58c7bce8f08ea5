#!/bin/bash
# Stand-in for SQL Server for this project: starts PostgreSQL 15 (own cluster in .run/pg, 127.0.0.1:54329) and the
# TDS stand-in (stubs/SqlServer) on 127.0.0.1:1433, loading db/*.sql then db/*.seed.sql on the first run.
# Idempotent: a second run finds both up and does nothing. --reset drops the data and loads db/ again.
# Installs nothing. Settings: ITDEPT_RUN (folder, default <repo>/.run), ITDEPT_PGPORT (54329), SQLSERVER_PORT (1433), PGBIN.
set -e
ROOT=$(cd "$(dirname "$0")/../.." && pwd)
RUN=${ITDEPT_RUN:-$ROOT/.run}
PGBIN=${PGBIN:-/usr/lib/postgresql/15/bin}
PGPORT=${ITDEPT_PGPORT:-54329}
PORT=${SQLSERVER_PORT:-1433}
PGCON="Host=127.0.0.1;Port=$PGPORT;Username=postgres;Database=itdept"
STANDIN=(dotnet "$RUN/sqlserver/SqlServerStandIn.dll")
as_pg() { if [ "$(id -u)" = 0 ]; then runuser -u postgres -- "$@"; else "$@"; fi; }
psql_pg() { "$PGBIN/psql" -h 127.0.0.1 -p $PGPORT -U postgres -v ON_ERROR_STOP=1 -qtA "$@"; }
port_open() { (exec 3<>"/dev/tcp/127.0.0.1/$1") 2>/dev/null; }

mkdir -p "$RUN"
PGDATA=$RUN/pg
mkdir -p "$PGDATA"
if [ "$(id -u)" = 0 ]; then
  chown postgres: "$PGDATA"
  # a folder the postgres user cannot reach (e.g. under /root): keep the cluster in its home instead
  runuser -u postgres -- test -w "$PGDATA" || PGDATA=~postgres/itdept-$(echo "$ROOT" | md5sum | cut -c1-8)
fi
echo "$PGDATA" >"$RUN/pgdata"
if [ ! -s "$PGDATA/PG_VERSION" ]; then
  as_pg mkdir -p "$PGDATA"
  chmod 700 "$PGDATA"
  as_pg "$PGBIN/initdb" -D "$PGDATA" -U postgres -A trust -E UTF8 --locale=C.UTF-8 >"$RUN/initdb.log"
fi
if ! as_pg "$PGBIN/pg_ctl" -D "$PGDATA" status >/dev/null 2>&1; then
  as_pg "$PGBIN/pg_ctl" -D "$PGDATA" -l "$PGDATA/server.log" -w \
    -o "-p $PGPORT -k '$PGDATA' -c listen_addresses=127.0.0.1" start >/dev/null
fi
if [ "$1" = --reset ]; then
  [ -f "$RUN/sqlserver.pid" ] && bash "$ROOT/stubs/SqlServer/stop.sh" --keep-pg
  psql_pg -d postgres -c "DROP DATABASE IF EXISTS itdept WITH (FORCE)"
  rm -f "$RUN/loaded"
fi
[ -n "$(psql_pg -d postgres -c "SELECT 1 FROM pg_database WHERE datname='itdept'")" ] || psql_pg -d postgres -c "CREATE DATABASE itdept"

if [ -f "$RUN/sqlserver.pid" ] && kill -0 "$(cat "$RUN/sqlserver.pid")" 2>/dev/null; then exit 0; fi
dotnet build "$ROOT/stubs/SqlServer/SqlServer.vbproj" -c Release -o "$RUN/sqlserver" -nologo -v q >"$RUN/build.log" || { cat "$RUN/build.log"; exit 1; }
if [ ! -f "$RUN/loaded" ]; then
  for f in "$ROOT"/db/*.sql; do
    case "$f" in *.seed.sql) continue;; esac
    [ -f "$f" ] || continue
    "${STANDIN[@]}" --pg "$PGCON" --load "$(basename "$f" .sql)" "$f"
  done
  for f in "$ROOT"/db/*.seed.sql; do
    [ -f "$f" ] && "${STANDIN[@]}" --pg "$PGCON" --load "$(basename "$f" .seed.sql)" "$f"
  done
  touch "$RUN/loaded"
fi
nohup "${STANDIN[@]}" $PORT --pg "$PGCON" --backups "$RUN/backups" >"$RUN/sqlserver.log" 2>&1 &
echo $! >"$RUN/sqlserver.pid"
for i in $(seq 1 60); do
  port_open $PORT && exit 0
  kill -0 "$(cat "$RUN/sqlserver.pid")" 2>/dev/null || break
  sleep 0.5
done
echo "SQL Server stand-in did not start; see $RUN/sqlserver.log" >&2
cat "$RUN/sqlserver.log" >&2
exit 1
