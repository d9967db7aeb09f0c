#!/bin/sh
# Stand-in for a printer: starts CUPS where it isn't running and makes a queue on Debian's
# printer-driver-cups-pdf the default printer. Printed pages land as PDF files in $HOME/PDF.
set -e
pgrep -x cupsd >/dev/null || cupsd </dev/null >/dev/null 2>&1
until lpstat -r 2>/dev/null | grep -qx "scheduler is running"; do sleep 1; done
lpadmin -p PDF -E -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd
lpadmin -d PDF
