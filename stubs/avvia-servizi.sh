#!/usr/bin/env bash
# Starts on this machine what stands in for the vendor's servers and the POS printer:
# PostgreSQL with the central databases (avvia-server.sh), CUPS with the cups-pdf queue "PDF",
# and the push-notification service stand-in (ServizioNotifiche) at the address of src/App.config.
set -euo pipefail
qui=$(cd "$(dirname "$0")" && pwd)
bash "$qui/avvia-server.sh"

pgrep -x cupsd >/dev/null || cupsd
for i in $(seq 1 20); do lpstat -r >/dev/null 2>&1 && break; sleep 0.5; done
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -v cups-pdf:/ -E -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd 2>/dev/null

indirizzo=http://127.0.0.1:8089/
if ! curl -s -o /dev/null "$indirizzo"; then
  dotnet build -nologo -v q "$qui/ServizioNotifiche/ServizioNotifiche.vbproj" -o /var/tmp/syderel-notifiche >/dev/null
  nohup mono /var/tmp/syderel-notifiche/ServizioNotifiche.exe "$indirizzo" >/var/tmp/syderel-notifiche.log 2>&1 &
  for i in $(seq 1 40); do curl -s -o /dev/null "$indirizzo" && break; sleep 0.5; done
fi
