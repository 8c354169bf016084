#!/bin/sh
# Stand-in for a printer: a CUPS queue that writes each print job as PostScript into a file.
# Usage (as root): sh stubs/drucker.sh [QUEUE] [FILE]   (defaults: MaT-Drucker, /tmp/MaT-Drucker.ps)
# Mono then lists the queue in PrinterSettings.InstalledPrinters.
set -e
NAME=${1:-MaT-Drucker}
DATEI=${2:-/tmp/MaT-Drucker.ps}
command -v cupsd >/dev/null || apt-get install -y cups
# file: device URIs are only allowed with FileDevice Yes.
grep -q '^FileDevice Yes' /etc/cups/cups-files.conf || echo 'FileDevice Yes' >> /etc/cups/cups-files.conf
lpstat -r 2>/dev/null | grep -q 'is running' || cupsd
sleep 1
# A raw queue would write nothing; the generic PostScript driver writes the page.
lpadmin -p "$NAME" -E -v "file://$DATEI" -m drv:///sample.drv/generic.ppd
lpadmin -d "$NAME"
echo "Drucker $NAME schreibt nach $DATEI"
