#!/usr/bin/env bash
# Builds the site and serves it at http://127.0.0.1:8080/Insurance/InsPreApprovalRequestList.aspx
# (fastcgi-mono-server4 behind nginx, data in PostgreSQL 15) until stopped; "./run.sh test" starts
# the same site in the background and runs the tests against it.
set -e
cd "$(dirname "$0")"
dotnet build src/App.vbproj
pg_ctlcluster 15 main start 2>/dev/null || true
sql() { runuser -u postgres -- psql -tAc "$1"; }
[ "$(sql "SELECT 1 FROM pg_roles WHERE rolname = 'hospital'")" = 1 ] || sql "CREATE ROLE hospital LOGIN PASSWORD 'hospital'"
[ "$(sql "SELECT 1 FROM pg_database WHERE datname = 'hospital'")" = 1 ] || sql "CREATE DATABASE hospital OWNER hospital"
PGPASSWORD=hospital psql -h 127.0.0.1 -U hospital -d hospital -q -f src/App_Data/schema.sql
export PATH="$PWD/stubs:$PATH" MONO_IOMAP=all
nginx -p "$PWD/" -c nginx.conf
trap 'nginx -p "$PWD/" -c nginx.conf -s stop; kill %1 2>/dev/null' EXIT
if [ "$1" != test ]; then fastcgi-mono-server4 /applications=/:"$PWD/src/" /socket=tcp:127.0.0.1:9071; exit; fi
fastcgi-mono-server4 /applications=/:"$PWD/src/" /socket=tcp:127.0.0.1:9071 &
for i in $(seq 120); do curl -sfo /dev/null http://127.0.0.1:8080/Login.aspx && break; sleep 1; done
dotnet test tests
