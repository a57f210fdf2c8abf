#!/bin/bash
# Stand-in printer (no real printer here): a CUPS queue "PDF" (cups-pdf) that writes each job as a
# PDF file. Idempotent: installs what is missing, starts cupsd if needed, adds the queue once.
set -e

if ! command -v cupsd >/dev/null || ! command -v lpadmin >/dev/null || [ ! -e /usr/lib/cups/backend/cups-pdf ]; then
    export DEBIAN_FRONTEND=noninteractive
    apt-get update
    apt-get install -y cups cups-client printer-driver-cups-pdf
fi

# PDFs go to the printing user's ~/PDF (root's too).
conf=/etc/cups/cups-pdf.conf
if ! grep -qxF 'Out ${HOME}/PDF' "$conf"; then
    sed -i '/^Out /d' "$conf"
    echo 'Out ${HOME}/PDF' >> "$conf"
fi

if ! lpstat -r 2>/dev/null | grep -q 'is running'; then
    cupsd
    for i in $(seq 1 50); do
        lpstat -r 2>/dev/null | grep -q 'is running' && break
        sleep 0.2
    done
fi

if ! lpstat -p PDF >/dev/null 2>&1; then
    lpadmin -p PDF -v cups-pdf:/ -E -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd
fi
cupsenable PDF
cupsaccept PDF
lpoptions -d PDF >/dev/null

echo "Printer PDF is the default; PDFs land in \$HOME/PDF of the printing user (root: /root/PDF)."
