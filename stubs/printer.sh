#!/bin/sh
# Stand-in of the printer (a device): a CUPS-PDF queue named KMF_PDF, the printer of the settings
# (Xmlプリンター), so that a printed job arrives as a PDF file under /tmp/cups-pdf. Run as root.
set -e
need=""
for pkg in cups printer-driver-cups-pdf; do
    dpkg -s "$pkg" >/dev/null 2>&1 || need="$need $pkg"
done
if [ -n "$need" ]; then
    apt-get update -qq
    DEBIAN_FRONTEND=noninteractive apt-get install -y -qq $need >/dev/null
fi
sed -i 's|^Out .*|Out /tmp/cups-pdf|' /etc/cups/cups-pdf.conf
service cups restart >/dev/null
lpadmin -p KMF_PDF -E -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd 2>/dev/null
