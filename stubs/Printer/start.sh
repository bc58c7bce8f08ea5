#!/bin/bash
# Stand-in printer for this project: starts CUPS (Debian's cupsd) on 127.0.0.1:631 with its own configuration,
# spool and log under .run/cups, and one queue "Printer", the default destination, whose PPD (Printer.ppd) takes
# the program's PostScript as it is and whose backend (printerfile) writes each job to .run/printer/job-<id>.ps.
# Nothing outside .run is changed; job numbers go on from one start to the next. A second run finds it up and does nothing. Settings: ITDEPT_RUN (folder,
# default <repo>/.run).
set -e
ROOT=$(cd "$(dirname "$0")/../.." && pwd)
RUN=${ITDEPT_RUN:-$ROOT/.run}
C=$RUN/cups
port_open() { (exec 3<>"/dev/tcp/127.0.0.1/$1") 2>/dev/null; }
if [ -f "$RUN/cupsd.pid" ] && kill -0 "$(cat "$RUN/cupsd.pid")" 2>/dev/null; then exit 0; fi
rm -rf "$C/etc" "$C/bin"
mkdir -p "$C/etc/ppd" "$C/spool/tmp" "$C/cache" "$C/state" "$C/log" "$C/bin/backend" "$RUN/printer"
ln -s /usr/lib/cups/daemon "$C/bin/daemon"
install -m 700 "$ROOT/stubs/Printer/printerfile" "$C/bin/backend/printerfile"
cp "$ROOT/stubs/Printer/Printer.ppd" "$C/etc/ppd/Printer.ppd"
cat >"$C/etc/cups-files.conf" <<CONF
ServerRoot $C/etc
RequestRoot $C/spool
TempDir $C/spool/tmp
CacheDir $C/cache
StateDir $C/state
ServerBin $C/bin
AccessLog $C/log/access_log
ErrorLog $C/log/error_log
PageLog $C/log/page_log
SystemGroup root
CONF
cat >"$C/etc/cupsd.conf" <<CONF
LogLevel warn
Listen 127.0.0.1:631
Browsing No
WebInterface No
DefaultAuthType None
<Location />
  Order allow,deny
  Allow all
</Location>
<Policy default>
  <Limit All>
    Order deny,allow
  </Limit>
</Policy>
CONF
cat >"$C/etc/printers.conf" <<CONF
<DefaultPrinter Printer>
Info Stand-in printer
MakeModel Stand-in Printer
DeviceURI printerfile:$RUN/printer
State Idle
Accepting Yes
Shared No
</DefaultPrinter>
CONF
nohup cupsd -f -c "$C/etc/cupsd.conf" -s "$C/etc/cups-files.conf" >"$RUN/cupsd.log" 2>&1 &
echo $! >"$RUN/cupsd.pid"
for i in $(seq 1 40); do
  port_open 631 && exit 0
  kill -0 "$(cat "$RUN/cupsd.pid")" 2>/dev/null || break
  sleep 0.5
done
echo "Printer stand-in (cupsd) did not start; see $RUN/cupsd.log and $C/log/error_log" >&2
cat "$RUN/cupsd.log" "$C/log/error_log" >&2 2>/dev/null
exit 1
