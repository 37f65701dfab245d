#!/usr/bin/env bash
# Stand-in for a printer (a device): Debian's CUPS with its PDF printer, cups-pdf. Starts cupsd
# when it is not running and makes a cups-pdf queue, PDF, the default printer. Printed pages land
# as PDF files in ~/PDF (the Out setting of /etc/cups/cups-pdf.conf).
set -euo pipefail
if ! lpstat -r | grep -q "^scheduler is running"; then
    cupsd
    for i in $(seq 50); do lpstat -r | grep -q "^scheduler is running" && break; sleep 0.2; done
fi
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -v cups-pdf:/ -E -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd
lpoptions -d PDF >/dev/null
