#!/bin/sh
# Printer for runs of the Crystal Reports stand-in: starts CUPS when it is not running and makes the
# cups-pdf printer "PDF" the default (PDFs land in ~/PDF of the printing user, see /etc/cups/cups-pdf.conf).
# Idempotent. Needs Debian's cups and printer-driver-cups-pdf.
set -e
running() { lpstat -r 2>/dev/null | grep -q "is running"; }
if ! running; then
    cupsd
    i=0; until running; do i=$((i+1)); [ $i -lt 50 ] || exit 1; sleep 0.2; done
fi
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -E -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd
[ "$(lpstat -d 2>/dev/null)" = "system default destination: PDF" ] || lpadmin -d PDF
