#!/usr/bin/env bash
# Makes a PDF printer the default printer (File -> Print writes its PDF to $HOME/PDF/).
set -e
export DEBIAN_FRONTEND=noninteractive
if [ ! -e /usr/lib/cups/backend/cups-pdf ] || ! command -v pdftotext >/dev/null; then
    apt-get install -y -qq cups cups-bsd printer-driver-cups-pdf poppler-utils >/dev/null
fi
pgrep -x cupsd >/dev/null || { cupsd; sleep 2; }
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd -E
lpadmin -d PDF
