#!/bin/sh
# Builds the page, starts PostgreSQL with its database, mono-fastcgi-server4 and nginx,
# and prints the page's URL. Logs go to logs/. Running it again restarts the page's host.
set -e
cd "$(dirname "$0")"
ROOT=$(pwd)
mkdir -p logs

dotnet build src/App.vbproj > logs/build.log 2>&1 || { cat logs/build.log; exit 1; }

PGVERSION=$(ls /usr/lib/postgresql | sort -n | tail -n 1)
pg_ctlcluster "$PGVERSION" main status > /dev/null 2>&1 || pg_ctlcluster "$PGVERSION" main start
runuser -u postgres -- psql -qtAc "SELECT 1 FROM pg_roles WHERE rolname = 'addomains'" | grep -q 1 ||
    runuser -u postgres -- psql -qc "CREATE ROLE addomains LOGIN PASSWORD 'addomains'"
runuser -u postgres -- psql -qtAc "SELECT 1 FROM pg_database WHERE datname = 'addomains'" | grep -q 1 ||
    runuser -u postgres -- createdb -O addomains addomains
PGPASSWORD=addomains psql -h localhost -U addomains -d addomains -q -f src/App_Data/schema.sql > logs/schema.log 2>&1

[ -f logs/fastcgi.pid ] && kill "$(cat logs/fastcgi.pid)" 2>/dev/null && sleep 1
setsid fastcgi-mono-server4 /applications=/:"$ROOT/src" /socket=tcp:127.0.0.1:9000 \
    > logs/fastcgi-mono-server.log 2>&1 < /dev/null &
echo $! > logs/fastcgi.pid

[ -f logs/nginx.pid ] && nginx -p "$ROOT/" -c nginx.conf -s stop 2>/dev/null && sleep 1
nginx -p "$ROOT/" -c nginx.conf

URL=http://localhost:8080/admin/addomains/edit.aspx
for i in $(seq 60); do
    curl -sf "$URL?id=0" > /dev/null && break
    sleep 1
done
curl -sf "$URL?id=0" > /dev/null || { echo "The page does not answer; see logs/." >&2; exit 1; }
echo "The page is served at $URL?id=N (N: an ADDomainID in the addomains database)"
