#!/usr/bin/env bash
# Stand-in for SWPC's FTP server ftp.swpc.noaa.gov, which can't be reached from here: points that
# host name at this machine in /etc/hosts and serves the sample pub/indices/DSD.txt and DGD.txt
# with Debian's pyftpdlib, anonymous and read-only, on 127.0.0.1 port 21, in the background.
# Its log (one RETR line for each report fetched) goes to ${SWPC_FTP_LOG:-/tmp/swpc-ftp.log}.
set -eu
here=$(cd "$(dirname "$0")" && pwd)
grep -qE '^127\.0\.0\.1[[:space:]]+ftp\.swpc\.noaa\.gov' /etc/hosts || echo "127.0.0.1 ftp.swpc.noaa.gov" >> /etc/hosts
nohup /usr/bin/python3 -m pyftpdlib -i 127.0.0.1 -p 21 -d "$here" > "${SWPC_FTP_LOG:-/tmp/swpc-ftp.log}" 2>&1 &
for _ in $(seq 50); do
  (exec 3<>/dev/tcp/127.0.0.1/21) 2>/dev/null && exit 0
  sleep 0.2
done
echo "the SWPC stand-in did not answer on 127.0.0.1:21" >&2
exit 1
