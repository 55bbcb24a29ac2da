#!/usr/bin/env bash
# Printer stand-in: a printer is a device and is not rebuilt. This installs CUPS with the
# cups-pdf printer, starts it and makes that printer the default, so Page Setup, Print Preview
# and Print have a real printer; printed pages arrive as PDF files in ~/PDF.
set -e
if ! command -v cupsd >/dev/null || [ ! -e /usr/share/ppd/cups-pdf/CUPS-PDF_noopt.ppd ] || ! command -v pdftotext >/dev/null; then
  apt-get update -qq && DEBIAN_FRONTEND=noninteractive apt-get install -y -qq cups printer-driver-cups-pdf poppler-utils >/dev/null
fi
running() { lpstat -r 2>/dev/null | grep -q "scheduler is running"; }
running || /usr/sbin/cupsd
for i in $(seq 1 30); do running && break; sleep 1; done
running || { tail -n 20 /var/log/cups/error_log >&2; exit 1; }
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_noopt.ppd -E
lpadmin -d PDF
