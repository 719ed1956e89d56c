#!/usr/bin/env bash
# Starts CUPS and makes sure the printer "PDF" (Debian's printer-driver-cups-pdf) exists and is the
# default. Printed pages land as PDF files in ~/PDF (cups-pdf's "Out ${HOME}/PDF"); read them with pdftotext.
# Called by tools/services.sh (start command, tests, CI).
running() { lpstat -r 2>/dev/null | grep -q "is running"; }
if ! running; then
  mkdir -p /run/cups
  /usr/sbin/cupsd >/dev/null 2>&1
  for _ in $(seq 20); do running && break; sleep 0.5; done
fi
if ! lpstat -p PDF >/dev/null 2>&1; then
  lpadmin -p PDF -v cups-pdf:/ -E -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd 2>/dev/null || exit 1
fi
cupsenable PDF >/dev/null 2>&1; cupsaccept PDF >/dev/null 2>&1
lpoptions -d PDF >/dev/null
mkdir -p "$HOME/PDF"
