#!/usr/bin/env bash
# Builds the page, starts PostgreSQL (creating the role, database, tables and sample rows where they are missing),
# fastcgi-mono-server4 and nginx on 127.0.0.1, and prints the page's address.
# Ports: WEB_PORT (nginx, default 8080) and FCGI_PORT (Mono, default 9000). Stop: kill $(cat .run/<WEB_PORT>/*.pid)
set -euo pipefail
cd "$(dirname "$0")"
WEB_PORT=${WEB_PORT:-8080}
FCGI_PORT=${FCGI_PORT:-9000}
run=$PWD/.run/$WEB_PORT

dotnet build src/App.vbproj -nologo -v q -clp:NoSummary
dotnet build stubs/SignInStub.vbproj -nologo -v q -clp:NoSummary

service postgresql start >/dev/null
as_postgres() { su postgres -c "psql -qtAc \"$1\""; }
[ -n "$(as_postgres "SELECT 1 FROM pg_roles WHERE rolname = 'fainterface'")" ] ||
    as_postgres "CREATE ROLE fainterface LOGIN PASSWORD 'fainterface'"
[ -n "$(as_postgres "SELECT 1 FROM pg_database WHERE datname = 'fainterface'")" ] ||
    as_postgres "CREATE DATABASE fainterface OWNER fainterface"
db() { PGPASSWORD=fainterface psql -q -h 127.0.0.1 -U fainterface -d fainterface -v ON_ERROR_STOP=1 "$@"; }
[ "$(db -tAc "SELECT to_regclass('store_master') IS NOT NULL")" = t ] ||
    db -f src/App_Data/schema.sql -f src/App_Data/sample.sql

# A server left from an earlier start on these ports goes first.
mkdir -p "$run"
for pid in "$run"/*.pid; do [ -f "$pid" ] && kill "$(cat "$pid")" 2>/dev/null || true; done
rm -f "$run"/*.pid
sleep 1
fastcgi-mono-server4 /applications=/:"$PWD/src" /socket=tcp:127.0.0.1:"$FCGI_PORT" >"$run/mono.log" 2>&1 &
echo $! >"$run/mono.pid"
sed -e "s|@WEB_PORT@|$WEB_PORT|; s|@FCGI_PORT@|$FCGI_PORT|; s|@SITE@|$PWD/src|" nginx.conf >"$run/nginx.conf"
nginx -p "$run/" -c "$run/nginx.conf"

url=http://127.0.0.1:$WEB_PORT/FAInterface/SaleAndTaxMarking.aspx
for _ in $(seq 60); do
    code=$(curl -s -o /dev/null -w '%{http_code}' "$url" || true)
    [ "$code" = 302 ] || [ "$code" = 200 ] && break
    sleep 1
done
echo "$url"
