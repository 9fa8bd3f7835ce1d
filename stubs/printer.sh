#!/usr/bin/env bash
# 印刷機の代替（stubs）：CUPS と cups-pdf を入れて起動し、PDF プリンタを既定にする。印刷は PDF（root なら /root/PDF）になる。
set -euo pipefail
DEBIAN_FRONTEND=noninteractive apt-get install -y cups printer-driver-cups-pdf poppler-utils
pgrep -x cupsd >/dev/null || cupsd
until lpstat -r >/dev/null 2>&1; do sleep 1; done
lpadmin -p PDF -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd -E
lpadmin -d PDF
