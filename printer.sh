#!/bin/sh
# The printer here is CUPS with a PDF printer (printer-driver-cups-pdf): starts cupsd when it is
# not running and makes "PDF" the default printer. Printed pages land in ~/PDF of the printing user.
# Mono's System.Drawing makes its printer pages through the stand-in library (stubs/winapi.c),
# which gives a page the printer's resolution where the program asks only for a quality.
lib="$(cd "$(dirname "$0")" && pwd)/src/obj/libwinapi.so"
mkdir -p /etc/mono/assemblies/System.Drawing
echo "<configuration><dllmap dll=\"gdiplus\" target=\"$lib\" /><dllmap dll=\"gdiplus.dll\" target=\"$lib\" /></configuration>" \
  > /etc/mono/assemblies/System.Drawing/System.Drawing.config
# Each job its own file: Mono names every job alike, and a later page would overwrite the last.
grep -q "^Label 1" /etc/cups/cups-pdf.conf || echo "Label 1" >> /etc/cups/cups-pdf.conf
pgrep -x cupsd >/dev/null || cupsd
for i in 1 2 3 4 5 6 7 8 9 10; do lpstat -r 2>/dev/null | grep -q "is running" && break; sleep 1; done
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -E -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_noopt.ppd
lpadmin -d PDF
