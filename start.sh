#!/bin/bash
# Starts MariaDB with the schema, builds the site and serves it through fastcgi-mono-server4 and nginx.
set -e
cd "$(dirname "$0")"
mkdir -p run
service mariadb start
mariadb < src/schema.sql
(cd src && npm ci --no-audit --no-fund)
dotnet build src
fastcgi-mono-server4 /applications=/:"$PWD/src" /socket=tcp:127.0.0.1:9000 > run/fastcgi.log 2>&1 &
echo $! > run/fastcgi.pid
nginx -p "$PWD/" -c nginx.conf
url=http://localhost:8080/CSSD/EORecordView.aspx?HoCode=H1
for i in $(seq 60); do curl -sf -o /dev/null "$url" && break; sleep 1; done
echo "$url"
