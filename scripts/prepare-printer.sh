#!/usr/bin/env bash
# Prepares printing on this machine: CUPS with Debian's PDF printer "PDF" as the default printer.
# Installs cups and printer-driver-cups-pdf when absent and starts cupsd; a print job then ends
# as a PDF file in $HOME/PDF/.
set -euo pipefail
if ! command -v cupsd >/dev/null 2>&1 || [ ! -f /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd ]; then
  apt-get update -qq && DEBIAN_FRONTEND=noninteractive apt-get install -y -qq cups printer-driver-cups-pdf >/dev/null
fi
pgrep -x cupsd >/dev/null || cupsd
for i in $(seq 30); do LC_ALL=C lpstat -r | grep -q "scheduler is running" && break; sleep 1; done
lpadmin -p PDF -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd -E
lpadmin -d PDF
echo "Printer ready: $(lpstat -d)"
