#!/usr/bin/env bash
# Starts CUPS with a PDF printer ("PDF", cups-pdf) as the default printer, so that the tickets,
# labels and lists that LANMETO prints can be read back: the PDFs land in /var/spool/cups-pdf/out.
# Run as root:  bash db/start-printer.sh
set -euo pipefail
mkdir -p /var/spool/cups-pdf/out
chmod 1777 /var/spool/cups-pdf/out
sed -i 's|^#\?Out .*|Out /var/spool/cups-pdf/out|' /etc/cups/cups-pdf.conf
pgrep -x cupsd >/dev/null || cupsd
for i in $(seq 1 30); do lpstat -r >/dev/null 2>&1 && break; sleep 0.5; done
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -E -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd
lpadmin -d PDF
lpstat -d
