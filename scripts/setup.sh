#!/usr/bin/env bash
# Installs what Job Tracker needs to build, run and print here (Debian packages), then makes
# sure the PDF printer stand-in is up: cupsd running and the cups-pdf printer "PDF" added.
set -e
packages="mono-devel libmono-system-windows-forms4.0-cil libmono-sqlite4.0-cil libmono-system-xml-linq4.0-cil xvfb xauth cups printer-driver-cups-pdf poppler-utils openbox xdotool"
missing=""
for p in $packages; do
  dpkg -s "$p" >/dev/null 2>&1 || missing="$missing $p"
done
if [ -n "$missing" ]; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq $missing >/dev/null
fi
# lpstat -r exits 0 either way; only its words tell. A killed cupsd can linger as a zombie for pgrep.
running() { LC_ALL=C lpstat -r 2>/dev/null | grep -qx "scheduler is running"; }
if ! running; then
  cupsd
  for i in $(seq 1 50); do running && break; sleep 0.2; done
fi
if ! lpstat -p PDF >/dev/null 2>&1; then
  lpadmin -p PDF -v cups-pdf:/ -E -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd
  lpadmin -d PDF
fi
