#!/usr/bin/env bash
# Stand-in for the maker's web site, which can't be reached from here: serves this folder
# (downloads/SolarData/SolarData.txt, the newest version's number) with Debian's python3 http.server
# on 127.0.0.1 port ${WEBSITE_PORT:-8151}, in the background. Point the program's Website setting
# (SolarData.exe.config) at http://127.0.0.1:8151 to use it.
set -eu
here=$(cd "$(dirname "$0")" && pwd)
port=${WEBSITE_PORT:-8151}
nohup /usr/bin/python3 -m http.server --bind 127.0.0.1 --directory "$here" "$port" > "${WEBSITE_LOG:-/tmp/website.log}" 2>&1 &
for _ in $(seq 50); do
  (exec 3<>"/dev/tcp/127.0.0.1/$port") 2>/dev/null && exit 0
  sleep 0.2
done
echo "the web site stand-in did not answer on 127.0.0.1:$port" >&2
exit 1
