#!/usr/bin/env bash
# Serves the built site (the repo root) on 127.0.0.1:HTTP_PORT: fastcgi-mono-server4 on 127.0.0.1:FCGI_PORT
# behind nginx, both as plain processes whose ids go into STATE_DIR/*.pid; `kill $(cat STATE_DIR/*.pid)` ends them.
# Usage: site.sh HTTP_PORT FCGI_PORT STATE_DIR
set -euo pipefail
root=$(cd "$(dirname "$0")" && pwd)
http_port=$1 fcgi_port=$2
mkdir -p "$3/tmp"
state=$(cd "$3" && pwd)
sed -e "s|@ROOT@|$root|" -e "s/@HTTP_PORT@/$http_port/" -e "s/@FCGI_PORT@/$fcgi_port/" "$root/nginx.conf" > "$state/nginx.conf"
fastcgi-mono-server4 /applications=/:"$root" /socket=tcp:127.0.0.1:"$fcgi_port" > "$state/fastcgi.log" 2>&1 &
echo $! > "$state/fastcgi.pid"
nginx -p "$state/" -c "$state/nginx.conf"
for _ in $(seq 1 60); do
    curl -sf -o /dev/null "http://127.0.0.1:$http_port/stubs/SignIn.axd" && exit 0
    sleep 1
done
echo "the site did not answer on port $http_port; see $state/fastcgi.log" >&2
exit 1
