#!/usr/bin/env bash
# Printer stand-in: the program prints through CUPS under Mono, and with no printer its print
# preview shows nothing. This installs and starts CUPS and adds a CUPS-PDF queue, which writes
# each job to a PDF file, as the default printer. Where a default printer is there already, it
# only makes sure CUPS runs.
set -e
if ! command -v cupsd >/dev/null || [ ! -f /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd ]; then
  apt-get install -y cups printer-driver-cups-pdf
fi
running() { lpstat -r 2>/dev/null | grep -q 'is running'; }
running || cupsd
for i in $(seq 20); do running && break; sleep 0.5; done
if ! lpstat -d 2>/dev/null | grep -q ':'; then
  lpadmin -p PDF -E -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd
  lpadmin -d PDF
fi
lpstat -d
