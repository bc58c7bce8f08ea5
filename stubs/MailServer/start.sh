#!/bin/bash
# Stand-in for the mail server for this project: makes its TLS certificate once (.run/mail-tls), puts it in this
# user's Mono trust store (~/.config/.mono/new-certs/Trust, the store Mono's TLS reads), builds and starts the SMTP
# stand-in (stubs/MailServer) on 127.0.0.1 with the settings in MailServer.conf; mail goes to .run/mail.
# A second run finds it up and does nothing. Settings: ITDEPT_RUN (folder, default <repo>/.run).
set -e
ROOT=$(cd "$(dirname "$0")/../.." && pwd)
RUN=${ITDEPT_RUN:-$ROOT/.run}
CONF=$ROOT/stubs/MailServer/MailServer.conf
PORT=$(sed -n 's/^port=//p' "$CONF")
TLS=$RUN/mail-tls
port_open() { (exec 3<>"/dev/tcp/127.0.0.1/$1") 2>/dev/null; }
mkdir -p "$RUN" "$TLS"
if [ ! -s "$TLS/cert.pem" ]; then
  # Mono checks the host typed in the form against the DNS names, so 127.0.0.1 is one of them too.
  openssl req -x509 -newkey rsa:2048 -nodes -days 3650 -subj "/CN=ITDepartment mail stand-in" \
    -addext "subjectAltName=DNS:localhost,DNS:127.0.0.1,IP:127.0.0.1" \
    -keyout "$TLS/key.pem" -out "$TLS/cert.pem" 2>/dev/null
fi
TRUST=$HOME/.config/.mono/new-certs/Trust
mkdir -p "$TRUST"
cp "$TLS/cert.pem" "$TRUST/$(openssl x509 -hash -noout -in "$TLS/cert.pem").0"
if [ -f "$RUN/mailserver.pid" ] && kill -0 "$(cat "$RUN/mailserver.pid")" 2>/dev/null; then exit 0; fi
dotnet build "$ROOT/stubs/MailServer/MailServer.vbproj" -c Release -o "$RUN/mailserver" -nologo -v q >"$RUN/mailserver-build.log" || { cat "$RUN/mailserver-build.log"; exit 1; }
OPENSSL_CONF=$ROOT/stubs/MailServer/openssl.cnf nohup dotnet "$RUN/mailserver/MailServerStandIn.dll" "$CONF" "$RUN" "$TLS/cert.pem" "$TLS/key.pem" >"$RUN/mailserver.log" 2>&1 &
echo $! >"$RUN/mailserver.pid"
for i in $(seq 1 40); do
  port_open "$PORT" && exit 0
  kill -0 "$(cat "$RUN/mailserver.pid")" 2>/dev/null || break
  sleep 0.5
done
echo "Mail server stand-in did not start; see $RUN/mailserver.log" >&2
cat "$RUN/mailserver.log" >&2
exit 1
