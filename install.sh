#!/usr/bin/env bash
# Installs what a new machine lacks to build, test and start MyTaxFriend4 (the .NET SDK is already there):
# Mono with Windows Forms and the Visual Basic runtime, Xvfb, the Greek locale (el_GR.UTF-8) that the program runs in,
# and the stand-in printer (a CUPS PDF queue).
set -e
pkgs="mono-complete xvfb xauth xdotool locales cups printer-driver-cups-pdf poppler-utils"
if ! dpkg -s $pkgs >/dev/null 2>&1; then
    apt-get update -qq
    DEBIAN_FRONTEND=noninteractive apt-get install -y -qq --no-install-recommends $pkgs >/dev/null
fi
locale -a | grep -qx el_GR.utf8 || localedef -i el_GR -f UTF-8 el_GR.UTF-8
for i in $(seq 100); do LC_ALL=C lpstat -r 2>/dev/null | grep -qx "scheduler is running" && break; pgrep -x cupsd >/dev/null || cupsd; sleep 0.2; done
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -E -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd
lpadmin -d PDF
