#!/usr/bin/env bash
# Printer stand-in: starts CUPS and makes a CUPS-PDF virtual printer, "PDF", the default
# destination. Each print job comes out as a PDF in the Out folder of /etc/cups/cups-pdf.conf.
set -euo pipefail
pgrep -x cupsd >/dev/null || cupsd
lpadmin -p PDF -E -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_noopt.ppd
lpadmin -d PDF
