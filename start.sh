#!/usr/bin/env bash
# Starts PostgreSQL with the schema, builds the site and serves it on http://127.0.0.1:8080
set -euo pipefail
cd "$(dirname "$0")"

pg_lsclusters -h | grep -q '^15 main' || pg_createcluster 15 main
pg_ctlcluster 15 main start 2>/dev/null || true
timeout 60 bash -c "until pg_isready -q -h 127.0.0.1; do sleep 1; done"
if ! su postgres -c "psql -tAc \"SELECT 1 FROM pg_database WHERE datname = 'billing'\"" | grep -q 1; then
    su postgres -c "psql -q -c \"CREATE ROLE billing LOGIN PASSWORD 'billing'\" -c 'CREATE DATABASE billing OWNER billing'"
    PGPASSWORD=billing psql -q -h 127.0.0.1 -U billing -d billing -f db/schema.sql
fi

(cd src && npm install --no-audit --no-fund --silent)
dotnet build src/App.vbproj -nologo -v q

pkill -f fastcgi-mono-server4 || true
nginx -c "$PWD/nginx.conf" -s stop 2>/dev/null || true
sleep 1
nohup fastcgi-mono-server4 /applications=/:"$PWD/src" /socket=tcp:127.0.0.1:9000 > fastcgi.log 2>&1 &
nginx -c "$PWD/nginx.conf"
timeout 120 bash -c "until curl -sf -o /dev/null http://127.0.0.1:8080/SignIn.aspx; do sleep 1; done"
echo "Serving http://127.0.0.1:8080/Collection/RefundRequest.aspx"
