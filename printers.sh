#!/usr/bin/env bash
# Gives the program a printer to choose and print on: starts CUPS where it is not running and adds
# the queue "PDF" (cups-pdf, which prints into PDF files in ~/PDF) where it is missing, as the
# default printer. Needs the Debian packages cups and printer-driver-cups-pdf (installed by
# .ci/run); does nothing without them.
command -v cupsd >/dev/null || exit 0
up() { lpstat -r 2>/dev/null | grep -qx 'scheduler is running'; }
up || { cupsd; for i in $(seq 50); do up && break; sleep 0.2; done; }
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -E -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd
lpstat -d 2>/dev/null | grep -q ': PDF$' || lpadmin -d PDF
