#!/usr/bin/env bash
# Stand-in for the printer: CUPS with Debian's cups-pdf driver, one default queue "PDF" that writes
# each job as a PDF file into /var/spool/cups-pdf/out. Installs what is missing and starts cupsd.
set -e
need=""
for p in cups printer-driver-cups-pdf; do dpkg -s "$p" >/dev/null 2>&1 || need="$need $p"; done
if [ -n "$need" ]; then apt-get update && DEBIAN_FRONTEND=noninteractive apt-get install -y $need; fi
sed -i 's|^#\?Out .*|Out /var/spool/cups-pdf/out|' /etc/cups/cups-pdf.conf
mkdir -p /var/spool/cups-pdf/out
lpstat -r 2>/dev/null | grep -q "scheduler is running" || cupsd
for i in $(seq 50); do lpstat -r | grep -q "scheduler is running" && break; sleep 0.2; done
lpadmin -p PDF -E -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd
lpadmin -d PDF
