#!/usr/bin/env bash
# The printer: Debian's CUPS with its PDF printer stands in for a device (no code of ours). Starts
# cupsd where it isn't running and makes the printer "PDF" the default; each job lands as a PDF in
# ~/PDF. Installs the packages where they are missing.
set -euo pipefail
export DEBIAN_FRONTEND=noninteractive
if ! dpkg -s cups printer-driver-cups-pdf >/dev/null 2>&1; then
  apt-get update -q </dev/null && apt-get install -y -q cups printer-driver-cups-pdf </dev/null
fi
pgrep -x cupsd >/dev/null || cupsd
for _ in $(seq 1 30); do lpstat -r >/dev/null 2>&1 && break; sleep 1; done
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -v cups-pdf:/ -E -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd
lpadmin -d PDF
