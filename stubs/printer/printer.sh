#!/bin/sh
# Stand-in for a printer: Debian's CUPS with the cups-pdf virtual printer "PDF" as the default, so the menu
# list prints (into PDF files under ~/PDF) and previews. Needs root; starts cupsd when it is not running.
pgrep -x cupsd >/dev/null || cupsd
for i in $(seq 50); do lpstat -r >/dev/null 2>&1 && break; sleep 0.1; done
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd -E 2>/dev/null
lpadmin -d PDF
