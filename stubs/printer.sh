#!/usr/bin/env bash
# Stand-in for the printer (a device): a CUPS queue named PDF on cups-pdf:/, set as the default
# printer, that writes each print job as a PDF file into the printing user's ~/PDF. Mono's
# printing and print preview find it through libcups; the program itself is not changed.
# Installs cups and printer-driver-cups-pdf when missing and starts cupsd when it is not
# running. A second run changes nothing.
set -e
if ! command -v cupsd >/dev/null || [ ! -e /usr/lib/cups/backend/cups-pdf ]; then
  apt-get update
  DEBIAN_FRONTEND=noninteractive apt-get install -y cups printer-driver-cups-pdf
fi
pgrep -x cupsd >/dev/null || cupsd
for i in $(seq 50); do lpstat -r >/dev/null 2>&1 && break; sleep 0.2; done
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -E -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd
[ "$(lpstat -d)" = "system default destination: PDF" ] || lpadmin -d PDF
