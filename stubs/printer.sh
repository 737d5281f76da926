#!/usr/bin/env bash
# Stand-in for the default printer: starts the CUPS scheduler when it is not running and makes a
# cups-pdf queue, named PDF, the default printer. cups-pdf writes each job as a PDF under the
# printing user's ~/PDF.
set -eu
SUDO=""; [ "$(id -u)" -eq 0 ] || SUDO="sudo"
lpstat -r 2>/dev/null | grep -q "is running" || $SUDO cupsd
for i in $(seq 1 20); do lpstat -r 2>/dev/null | grep -q "is running" && break; sleep 0.5; done
$SUDO lpadmin -p PDF -v cups-pdf:/ -E -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd
$SUDO lpadmin -d PDF
