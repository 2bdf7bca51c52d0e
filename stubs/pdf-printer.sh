#!/bin/sh
# Printer stand-in: this machine has no printer, so this starts CUPS and makes its PDF printer
# (Debian's cups-pdf) the default one. Each printed job lands as a PDF in $HOME/PDF.
set -e
running() { lpstat -r | grep -q 'scheduler is running'; }
running || cupsd
until running; do sleep 0.2; done
lpadmin -p PDF -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd -E 2>/dev/null
lpadmin -d PDF
