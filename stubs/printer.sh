#!/usr/bin/env bash
# Printer stand-in: not a real printer. A CUPS queue on Debian's cups-pdf backend, made the default
# printer, so that File > Print and its preview have a printer under Mono; printed pages land as
# PDF files in the printing user's ~/PDF. Run it as root: bash stubs/printer.sh
set -e
if ! command -v cupsd >/dev/null || [ ! -e /usr/lib/cups/backend/cups-pdf ]; then
  apt-get update
  DEBIAN_FRONTEND=noninteractive apt-get install -y cups printer-driver-cups-pdf
fi
pgrep -x cupsd >/dev/null || cupsd
for i in $(seq 30); do lpstat -r 2>/dev/null | grep -q "is running" && break; sleep 1; done
lpadmin -p PDF -E -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd
lpadmin -d PDF
