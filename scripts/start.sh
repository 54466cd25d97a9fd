#!/usr/bin/env bash
# Installs what is missing, builds the site and starts PostgreSQL, Mono's FastCGI server and nginx.
# The Package Rate screen then answers at http://127.0.0.1:8080/FrontDesk/PackageRate.aspx
set -euo pipefail
cd "$(dirname "$0")/.."
SITE=$PWD/src
RUN=${TMPDIR:-/tmp}/packagerate
PG=/usr/lib/postgresql/15/bin
PSQL="psql -q -h 127.0.0.1 -p 5544 -U postgres"

missing=""
for p in mono-devel mono-fastcgi-server4 nginx-light postgresql llvm-14; do
    dpkg -s $p >/dev/null 2>&1 || missing="$missing $p"
done
if [ -n "$missing" ]; then
    apt-get update -qq
    DEBIAN_FRONTEND=noninteractive apt-get install -y -qq $missing >/dev/null
fi
(cd src && npm ci --silent)
dotnet build src/App.vbproj -nologo -v q

mkdir -p "$RUN"
chown postgres "$RUN"
[ -f "$RUN/pg/PG_VERSION" ] || runuser -u postgres -- $PG/initdb -D "$RUN/pg" -A trust >/dev/null
runuser -u postgres -- $PG/pg_ctl -D "$RUN/pg" status >/dev/null ||
    runuser -u postgres -- $PG/pg_ctl -D "$RUN/pg" -l "$RUN/pg/log" -w start \
        -o "-p 5544 -k $RUN -c listen_addresses=127.0.0.1" >/dev/null
if [ -z "$($PSQL -tAc "SELECT 1 FROM pg_database WHERE datname = 'packagerate'")" ]; then
    $PSQL -c "CREATE DATABASE packagerate"
    $PSQL -d packagerate -f src/App_Data/Schema.sql
fi

for f in "$RUN"/*.pid; do [ -f "$f" ] && kill "$(cat "$f")" 2>/dev/null || true; rm -f "$f"; done
sleep 1
nohup fastcgi-mono-server4 /applications=/:"$SITE" /socket=tcp:127.0.0.1:9005 >"$RUN/fastcgi.log" 2>&1 &
echo $! >"$RUN/fastcgi.pid"
cat >"$RUN/nginx.conf" <<CONF
daemon off;
pid $RUN/nginx.pid;
error_log $RUN/nginx.log;
events {}
http {
    access_log off;
    server {
        listen 127.0.0.1:8080;
        root $SITE;
        location / {
            fastcgi_pass 127.0.0.1:9005;
            include /etc/nginx/fastcgi_params;
            fastcgi_param PATH_INFO "";
            fastcgi_param SCRIPT_FILENAME \$document_root\$fastcgi_script_name;
        }
    }
}
CONF
nohup nginx -c "$RUN/nginx.conf" >/dev/null 2>&1 &

for i in $(seq 60); do
    curl -sf -o /dev/null http://127.0.0.1:8080/FrontDesk/PackageRate.aspx && break
    sleep 2
done
echo "Package Rate screen: http://127.0.0.1:8080/FrontDesk/PackageRate.aspx"
