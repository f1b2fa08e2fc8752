#!/usr/bin/env bash
# Stand-in for a printer: starts the CUPS scheduler where it is not running and adds a PDF queue
# (Debian's cups-pdf driver) as the default printer where it is missing. Printed pages land as PDF
# files in ~/PDF.
if ! lpstat -r 2>/dev/null | grep -q "is running"; then
    cupsd
    for i in $(seq 20); do lpstat -r 2>/dev/null | grep -q "is running" && break; sleep 0.5; done
fi
if ! lpstat -p PDF >/dev/null 2>&1; then
    lpadmin -p PDF -v cups-pdf:/ -E -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd
    lpadmin -d PDF
fi
