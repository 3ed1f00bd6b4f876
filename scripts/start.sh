#!/bin/bash
# Starts the site in the background: fastcgi-mono-server4 serves src/ (build it first) behind
# nginx on http://127.0.0.1:$PORT. "start.sh stop" stops both.
set -euo pipefail
cd "$(dirname "$0")/.."
PORT=${PORT:-8080}
FASTCGI_PORT=${FASTCGI_PORT:-9000}
RUN=$PWD/.run
mkdir -p "$RUN"
[ -f "$RUN/nginx.pid" ] && nginx -c "$RUN/nginx.conf" -s stop 2>/dev/null || true
[ -f "$RUN/fastcgi.pid" ] && kill "$(cat "$RUN/fastcgi.pid")" 2>/dev/null || true
rm -f "$RUN"/*.pid
[ "${1:-}" = stop ] && exit 0
sed -e "s#@PORT@#$PORT#; s#@FASTCGI_PORT@#$FASTCGI_PORT#; s#@ROOT@#$PWD/src#; s#@RUN@#$RUN#" scripts/nginx.conf > "$RUN/nginx.conf"
nohup fastcgi-mono-server4 /applications=/:"$PWD/src" /socket=tcp:127.0.0.1:"$FASTCGI_PORT" > "$RUN/fastcgi.log" 2>&1 &
echo $! > "$RUN/fastcgi.pid"
nginx -c "$RUN/nginx.conf"
for i in $(seq 60); do
    curl -sf -o /dev/null "http://127.0.0.1:$PORT/Login.aspx" && break
    sleep 1
done
echo "Open http://127.0.0.1:$PORT/PAssessment/PreviousAssHistory.aspx and sign in with hospital code H01."
