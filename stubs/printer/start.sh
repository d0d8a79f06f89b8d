#!/usr/bin/env bash
# Stand-in for the cheque printer: CUPS with a cups-pdf queue "PDF" as the default printer.
# Every print lands as a PDF in ~/PDF. Starts cupsd only when none runs (once per machine).
set -e
SUDO=""; [ "$(id -u)" = 0 ] || SUDO=sudo
pgrep -x cupsd >/dev/null || $SUDO cupsd
for i in $(seq 20); do lpstat -r 2>/dev/null | grep -q "is running" && break; sleep 0.5; done
lpstat -p PDF >/dev/null 2>&1 || $SUDO lpadmin -p PDF -v cups-pdf:/ -E -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd
$SUDO lpadmin -d PDF
