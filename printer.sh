#!/usr/bin/env bash
# Gives the program a printer that writes its pages to PDF files (Debian's cups and
# printer-driver-cups-pdf, which .ci/run installs): starts the CUPS scheduler where it is not
# running and adds the queue PDF, the default printer, where it is missing. The files land in
# ~/PDF of the user printing. Does nothing where CUPS is not installed.
command -v cupsd >/dev/null || exit 0
lpstat -r >/dev/null 2>&1 || { cupsd; sleep 1; }
lpstat -v PDF >/dev/null 2>&1 || lpadmin -p PDF -v cups-pdf:/ -E -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd
lpstat -d 2>/dev/null | grep -q ': PDF$' || lpadmin -d PDF
