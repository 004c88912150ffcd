#!/usr/bin/env bash
# Sourced by test.sh and start.sh: installs from Debian's packages what the program needs under
# Mono, starts CUPS with the queue "PDF" (cups-pdf, the printer's stand-in: prints land as PDF files
# in ~/PDF) and builds the program and its tests.
set -e
cd "$(dirname "${BASH_SOURCE[0]}")"
SUDO=; [ "$(id -u)" = 0 ] || SUDO=sudo
need=
for p in mono-devel libgdiplus xvfb xauth cups printer-driver-cups-pdf; do
  dpkg -s "$p" >/dev/null 2>&1 || need="$need $p"
done
if [ -n "$need" ]; then
  $SUDO apt-get update -qq
  DEBIAN_FRONTEND=noninteractive $SUDO apt-get install -y -qq $need >/dev/null
fi
pgrep -x cupsd >/dev/null || $SUDO cupsd
for i in $(seq 50); do lpstat -r 2>/dev/null | grep -q "is running" && break; sleep 0.2; done
if ! lpstat -p PDF >/dev/null 2>&1; then
  $SUDO lpadmin -p PDF -v cups-pdf:/ -E -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd 2>/dev/null
  $SUDO lpadmin -d PDF
fi
dotnet build tests/ChangeName.Tests -c Release -v q -nologo
