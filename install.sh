#!/usr/bin/env bash
# Installs what a new machine lacks to build, test and start MyTaxFriend4 (the .NET SDK is already there):
# Mono with Windows Forms and the Visual Basic runtime, Xvfb, and the stand-in printer (a CUPS PDF queue).
set -e
pkgs="mono-complete xvfb xauth xdotool cups printer-driver-cups-pdf poppler-utils"
if ! dpkg -s $pkgs >/dev/null 2>&1; then
    apt-get update -qq
    DEBIAN_FRONTEND=noninteractive apt-get install -y -qq --no-install-recommends $pkgs >/dev/null
fi
pgrep -x cupsd >/dev/null || cupsd
for i in $(seq 100); do lpstat -r >/dev/null 2>&1 && break; sleep 0.2; done
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -E -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd
lpadmin -d PDF
