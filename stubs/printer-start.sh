#!/bin/bash
# Stand-in for the user's printer: starts CUPS (no systemd here) with a cups-pdf queue "PDF" as
# the default printer, so a print from the program lands as a PDF file. Needs root.
set -e
if ! lpstat -r 2>/dev/null | grep -q "is running"; then
  cupsd
  for i in $(seq 1 20); do lpstat -r 2>/dev/null | grep -q "is running" && break; sleep 0.5; done
fi
if ! lpstat -p PDF >/dev/null 2>&1; then
  ppd="$(lpinfo -m | grep -i 'cups-pdf/CUPS-PDF_opt' | head -1 | cut -d' ' -f1)"
  lpadmin -p PDF -v cups-pdf:/ -m "$ppd" -E
fi
cupsenable PDF; cupsaccept PDF
lpadmin -d PDF
out="$(sed -n 's/^Out[[:space:]]\+//p' /etc/cups/cups-pdf.conf | tail -1)"
echo "Printer PDF is the default; PDFs land in ${out:-\${HOME\}/PDF} (\${HOME} of the printing user, root: /root/PDF)"
