#!/usr/bin/env bash
# Stops the stand-ins that start.sh started: the SMS gateway, the mail server, the printer (cupsd), then SQL Server and its PostgreSQL.
cd "$(dirname "$0")"
RUN=${ITDEPT_RUN:-$(cd .. && pwd)/.run}
for name in smsgateway mailserver cupsd; do
  if [ -f "$RUN/$name.pid" ]; then
    kill "$(cat "$RUN/$name.pid")" 2>/dev/null
    rm -f "$RUN/$name.pid"
  fi
done
bash SqlServer/stop.sh
