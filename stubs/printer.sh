#!/usr/bin/env bash
# Stand-in for a printer, which this machine lacks and PictureViewer's Page Setup, Preview and
# Print Out need: Debian's CUPS with its cups-pdf printer, which writes each print job as a PDF
# into the PDF folder of the user's home. Installs both where missing, starts the CUPS server and
# makes cups-pdf the default destination.
set -euo pipefail
if [ ! -x /usr/sbin/cupsd ] || [ ! -e /usr/lib/cups/backend/cups-pdf ]; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq --no-install-recommends cups printer-driver-cups-pdf
fi
# A cupsd that is still shutting down (left from an earlier session) is waited out, then started anew.
for _ in $(seq 50); do
  lpstat -r 2>/dev/null | grep -qx "scheduler is running" && break
  pgrep -x cupsd >/dev/null || /usr/sbin/cupsd
  sleep 0.2
done
lpadmin -p PDF -E -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd
lpadmin -d PDF
