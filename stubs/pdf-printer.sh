#!/bin/sh
# Stand-in for a printer: a virtual PDF printer (Debian's cups and printer-driver-cups-pdf),
# added as the default queue "PDF". Printed pages land as PDF files in ~/PDF (cups-pdf's setting).
pgrep -x cupsd >/dev/null || cupsd
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -E -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd
lpadmin -d PDF
