#!/usr/bin/env bash
# Printer stand-in: starts CUPS and adds its PDF printer as the default queue "PDF".
# Printed pages land as PDF files under ~/PDF/.
set -eu
pgrep -x cupsd > /dev/null || { cupsd -f > /dev/null 2>&1 & sleep 2; }
lpadmin -p PDF -v cups-pdf:/ -E -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd
lpadmin -d PDF
