#!/bin/bash
# The machine's printer for the program: Debian's CUPS with the cups-pdf PDF printer, installed when missing, cupsd
# started directly (no systemd) and the printer "PDF" made the default. A print job becomes a PDF file in cups-pdf's
# output folder (/var/spool/cups-pdf/ANONYMOUS, or ~/PDF of the job's user). Safe to run again.
set -e
SUDO=""; [ "$(id -u)" -eq 0 ] || SUDO=sudo
need=()
for p in cups printer-driver-cups-pdf; do dpkg -s "$p" >/dev/null 2>&1 || need+=("$p"); done
if [ ${#need[@]} -gt 0 ]; then
  $SUDO apt-get update -qq
  DEBIAN_FRONTEND=noninteractive $SUDO apt-get install -y -qq "${need[@]}"
fi
running() { LC_ALL=C lpstat -r 2>/dev/null | grep -qx "scheduler is running"; }
if ! running; then
  $SUDO cupsd
  for i in $(seq 50); do running && break; sleep 0.2; done
fi
lpstat -p PDF >/dev/null 2>&1 || $SUDO lpadmin -p PDF -E -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd
$SUDO lpadmin -d PDF
