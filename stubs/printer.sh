#!/bin/sh
# Stand-in for a printer: starts CUPS where it isn't running and makes a queue on Debian's
# printer-driver-cups-pdf the default printer. Printed pages land as PDF files in $HOME/PDF.
set -e
pgrep -x cupsd >/dev/null || cupsd
until lpstat -r >/dev/null 2>&1; do sleep 1; done
lpadmin -p PDF -E -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd
lpadmin -d PDF
