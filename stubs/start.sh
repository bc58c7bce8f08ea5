#!/usr/bin/env bash
# Starts the stand-ins that the program talks to on this machine: the SQL Server stand-in (with
# its PostgreSQL), the SMS gateway, the mail server and the printer (CUPS). A second run finds them running.
set -eu
cd "$(dirname "$0")"
bash SqlServer/start.sh
bash SmsGateway/start.sh
bash MailServer/start.sh
bash Printer/start.sh
