#!/usr/bin/env bash
# Stand-in for a printer: Debian's CUPS with the cups-pdf driver as the default printer "PDF",
# so that a print from the program ends as a PDF file in ~/PDF/.
set -euo pipefail
# Waits for the scheduler, and starts it again while an old one is still going down.
for _ in $(seq 1 80); do
    [ "$(lpstat -r 2>/dev/null)" = "scheduler is running" ] && break
    pgrep -x cupsd >/dev/null || cupsd
    sleep 0.25
done
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -E -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd
lpoptions -d PDF >/dev/null
