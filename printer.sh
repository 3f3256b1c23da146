#!/usr/bin/env bash
# Starts CUPS with a PDF queue, the default printer: Mono's printing needs a printer, and this
# queue (printer-driver-cups-pdf) stands in for it; what it prints lands as a PDF in ~/PDF.
(service cups start || cupsd) >/dev/null 2>&1 || true
for i in 1 2 3 4 5; do lpstat -r 2>/dev/null | grep -q "is running" && break; sleep 1; done
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -E -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd
lpadmin -d PDF
