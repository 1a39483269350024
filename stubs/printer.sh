#!/bin/sh
# STAND-IN for the shop's printer: starts CUPS (Debian's cups) with the cups-pdf queue "PDF"
# (printer-driver-cups-pdf) as the default printer, so a printed job lands as a PDF file in
# ~/PDF of the user who printed (/root/PDF for root). Run as root; safe to run again.
set -e
# lpstat -r exits 0 either way, so its text tells whether the scheduler answers
running() { LC_ALL=C lpstat -r 2>/dev/null | grep -qx "scheduler is running"; }
running || cupsd
for i in 1 2 3 4 5 6 7 8 9 10; do running && break; sleep 1; done
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -E -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd
lpadmin -d PDF
lpstat -d
