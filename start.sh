#!/usr/bin/env bash
# Starts the refund page: PostgreSQL with the billing database, the build, and Mono's FastCGI host
# behind nginx on 127.0.0.1:8080. Run it as root; run it again to restart the page.
set -eu
cd "$(dirname "$0")"
root=$(pwd)
mkdir -p run

read -r version cluster status _ < <(pg_lsclusters -h | head -n 1 | awk '{print $1, $2, $4}')
[ "$status" = online ] || pg_ctlcluster "$version" "$cluster" start
as_postgres() { (cd / && runuser -u postgres -- psql -qtAc "$1"); }
[ -n "$(as_postgres "SELECT 1 FROM pg_roles WHERE rolname = 'billing'")" ] || as_postgres "CREATE ROLE billing LOGIN PASSWORD 'billing'"
[ -n "$(as_postgres "SELECT 1 FROM pg_database WHERE datname = 'billing'")" ] || as_postgres "CREATE DATABASE billing OWNER billing"
PGPASSWORD=billing PGOPTIONS=--client-min-messages=warning psql -h 127.0.0.1 -U billing -d billing -v ON_ERROR_STOP=1 -q -f db/refund.sql

npm install --no-audit --no-fund --silent
js=src/jqueryui/js css=src/jqueryui/css/cupertino
mkdir -p "$js" "$css"
cp node_modules/jquery/tmp/jquery.js "$js/jquery-1.8.2.js"
# The package's jquery-ui.js opens with a require('jquery') line for Node; the browser build is the rest.
tail -n +2 node_modules/jquery-ui/jquery-ui.js > "$js/jquery-ui-1.10.0.custom.js"
cp node_modules/jquery-ui-timepicker-addon/dist/jquery-ui-timepicker-addon.js "$js/"
cp node_modules/jquery-ui/themes/cupertino/jquery-ui.css "$css/jquery-ui-1.10.0.custom.css"
cp -r node_modules/jquery-ui/themes/cupertino/images "$css/"
dotnet build src/App.vbproj -nologo -v q

[ -f run/mono.pid ] && kill "$(cat run/mono.pid)" 2>/dev/null || true
[ -f run/nginx.pid ] && nginx -p "$root/" -c nginx.conf -s stop 2>/dev/null || true
sleep 1
nohup fastcgi-mono-server4 --applications=/:"$root/src" --socket=tcp:127.0.0.1:9000 > run/mono.log 2>&1 &
echo $! > run/mono.pid
nginx -p "$root/" -c nginx.conf

url=http://127.0.0.1:8080/Billing/RefundPayment.aspx?amt=500
for _ in $(seq 60); do
    curl -sf -o /dev/null "$url" && break
    sleep 1
done
curl -sf -o /dev/null "$url" || { echo "the page did not answer; see run/mono.log" >&2; exit 1; }
echo "The refund page: $url"
