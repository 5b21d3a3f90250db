#!/usr/bin/env bash
# Starts the stand-ins of what the program needs and cannot have here: the display (Xvfb :99),
# the download server and news page (Python's http.server over stubs/Server on port 80) and the
# SMTP server (Python's smtpd DebuggingServer on port 25, which writes each message it accepts
# to $BUS_MAIL_LOG). The program's outside host names point at this machine through /etc/hosts.
here=$(cd "$(dirname "$0")" && pwd)
for h in www.download.example www.vendor.example www.w3.org smtp.strato.de; do
  grep -q " $h\$" /etc/hosts || echo "127.0.0.1 $h" >> /etc/hosts
done
pgrep -x Xvfb >/dev/null || { Xvfb :99 -screen 0 1280x1024x24 >/dev/null 2>&1 & sleep 1; }
pgrep -f "http.server 80" >/dev/null || { (cd "$here/Server" && exec python3 -m http.server 80 >/dev/null 2>&1) & }
pgrep -f "smtpd -n" >/dev/null || { python3 -u -m smtpd -n -c DebuggingServer 127.0.0.1:25 >> "${BUS_MAIL_LOG:-/tmp/BuS-Mail.log}" 2>/dev/null & }
sleep 1
