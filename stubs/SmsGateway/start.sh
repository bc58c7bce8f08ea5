#!/bin/bash
# Stand-in for the SMS gateway for this project: builds and starts it (stubs/SmsGateway) on 127.0.0.1 with the
# settings in SmsGateway.conf; messages go to .run/sms/messages.tsv. A second run finds it up and does nothing.
# Settings: ITDEPT_RUN (folder, default <repo>/.run).
set -e
ROOT=$(cd "$(dirname "$0")/../.." && pwd)
RUN=${ITDEPT_RUN:-$ROOT/.run}
CONF=$ROOT/stubs/SmsGateway/SmsGateway.conf
PORT=$(sed -n 's/^port=//p' "$CONF")
port_open() { (exec 3<>"/dev/tcp/127.0.0.1/$1") 2>/dev/null; }
mkdir -p "$RUN"
if [ -f "$RUN/smsgateway.pid" ] && kill -0 "$(cat "$RUN/smsgateway.pid")" 2>/dev/null; then exit 0; fi
dotnet build "$ROOT/stubs/SmsGateway/SmsGateway.vbproj" -c Release -o "$RUN/smsgateway" -nologo -v q >"$RUN/smsgateway-build.log" || { cat "$RUN/smsgateway-build.log"; exit 1; }
nohup dotnet "$RUN/smsgateway/SmsGatewayStandIn.dll" "$CONF" "$RUN" >"$RUN/smsgateway.log" 2>&1 &
echo $! >"$RUN/smsgateway.pid"
for i in $(seq 1 40); do
  port_open "$PORT" && exit 0
  kill -0 "$(cat "$RUN/smsgateway.pid")" 2>/dev/null || break
  sleep 0.5
done
echo "SMS gateway stand-in did not start; see $RUN/smsgateway.log" >&2
cat "$RUN/smsgateway.log" >&2
exit 1
