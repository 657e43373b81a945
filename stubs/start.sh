#!/usr/bin/env bash
# Starts the stand-ins for ePlay's servers: the FTP servers (stubs/ftpserver.py, one root for
# every ftp.*.example host) and the mail server mail.uk2.net (aiosmtpd keeping each message as a
# file). Host names reach them through /etc/hosts.
# Usage: stubs/start.sh FTPROOT MAILDIR
set -e
here=$(dirname "$(readlink -f "$0")")
ftproot=${1:-/tmp/eplay-ftp}; maildir=${2:-/tmp/eplay-mail}
mkdir -p "$ftproot" "$maildir"/tmp "$maildir"/new "$maildir"/cur
for h in ftp.bravevik.example ftp.mediahub.example ftp.streamhub.example ftp.files-host.example \
         ftp.charts.example ftp.mediacharts.example ftp.ratings-host.example ftp.mediavault.example \
         mail.uk2.net; do
  grep -q "[[:space:]]$h\$" /etc/hosts || { [ -z "$(tail -c1 /etc/hosts)" ] || echo >> /etc/hosts; echo "127.0.0.1 $h" >> /etc/hosts; }
done
/usr/bin/python3 "$here/ftpserver.py" "$ftproot" > "$ftproot.log" 2>&1 &
/usr/bin/python3 -m aiosmtpd -n -l 127.0.0.1:25 -c aiosmtpd.handlers.Mailbox "$maildir" > "$maildir.log" 2>&1 &
for i in $(seq 50); do
  (exec 3<>/dev/tcp/127.0.0.1/21) 2>/dev/null && (exec 3<>/dev/tcp/127.0.0.1/25) 2>/dev/null && exit 0
  sleep 0.2
done
echo "stand-in servers did not start" >&2; exit 1
