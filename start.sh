#!/usr/bin/env bash
# Builds the site and (re)starts MariaDB, the Mono FastCGI host and nginx.
# The page then answers at http://127.0.0.1:8080/IP/IPPackageDetails.aspx
set -e
cd "$(dirname "$0")"
top=$PWD
dotnet build src/App.vbproj -nologo -v q
mkdir -p run
for pidfile in run/*.pid; do
    [ -f "$pidfile" ] || continue
    pid=$(cat "$pidfile")
    kill "$pid" 2>/dev/null || true
    while kill -0 "$pid" 2>/dev/null; do sleep 0.2; done
    rm -f "$pidfile"
done
if [ ! -d run/db ]; then
    mariadb-install-db --user=root --datadir="$top/run/db" --auth-root-authentication-method=normal > run/mariadb-install.log
fi
setsid mariadbd --user=root --datadir="$top/run/db" --socket="$top/run/db.sock" --pid-file="$top/run/mariadb.pid" \
    --port=3316 --bind-address=127.0.0.1 > run/mariadb.log 2>&1 < /dev/null &
for i in $(seq 60); do mariadb-admin -h127.0.0.1 -P3316 -uroot ping > /dev/null 2>&1 && break; sleep 1; done
mariadb -h127.0.0.1 -P3316 -uroot -e "CREATE DATABASE IF NOT EXISTS hospital"
mariadb -h127.0.0.1 -P3316 -uroot hospital < db/schema.sql
unset DISPLAY
setsid fastcgi-mono-server4 /applications=/:"$top/src" /socket=tcp:127.0.0.1:9100 > run/fastcgi.log 2>&1 < /dev/null &
echo $! > run/fastcgi.pid
nginx -p "$top" -c host/nginx.conf
for i in $(seq 60); do curl -sf -o /dev/null http://127.0.0.1:8080/Login.aspx && break; sleep 1; done
echo "Started: http://127.0.0.1:8080/IP/IPPackageDetails.aspx"
