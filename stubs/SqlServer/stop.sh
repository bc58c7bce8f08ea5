#!/bin/bash
# Stand-in for SQL Server for this project: stops the TDS stand-in and its PostgreSQL cluster (started by start.sh).
# --keep-pg stops the stand-in only.
ROOT=$(cd "$(dirname "$0")/../.." && pwd)
RUN=${ITDEPT_RUN:-$ROOT/.run}
PGBIN=${PGBIN:-/usr/lib/postgresql/15/bin}
if [ -f "$RUN/sqlserver.pid" ]; then
  pid=$(cat "$RUN/sqlserver.pid")
  if kill "$pid" 2>/dev/null; then
    for i in $(seq 1 20); do kill -0 "$pid" 2>/dev/null || break; sleep 0.25; done
  fi
  rm -f "$RUN/sqlserver.pid"
fi
[ "$1" = --keep-pg ] && exit 0
PGDATA=$(cat "$RUN/pgdata" 2>/dev/null || echo "$RUN/pg")
if [ -s "$PGDATA/postmaster.pid" ]; then
  if [ "$(id -u)" = 0 ]; then
    runuser -u postgres -- "$PGBIN/pg_ctl" -D "$PGDATA" -m fast -w stop >/dev/null
  else
    "$PGBIN/pg_ctl" -D "$PGDATA" -m fast -w stop >/dev/null
  fi
fi
exit 0
