#!/usr/bin/env bash
# Stampante sostitutiva (stand-in di un dispositivo, non ricostruito): CUPS con una coda "PDF"
# predefinita che scrive ogni stampa come file PDF in ~/PDF. Installa cups e
# printer-driver-cups-pdf se mancano, avvia cupsd e aggiunge la coda. Va eseguito come root.
set -e
if ! command -v cupsd >/dev/null || [ ! -e /usr/lib/cups/backend/cups-pdf ]; then
    apt-get update -qq
    DEBIAN_FRONTEND=noninteractive apt-get install -y -qq cups printer-driver-cups-pdf >/dev/null
fi
pgrep -x cupsd >/dev/null || cupsd
for i in $(seq 1 20); do lpstat -r >/dev/null 2>&1 && break; sleep 0.5; done
lpadmin -p PDF -E -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_noopt.ppd
lpadmin -d PDF
