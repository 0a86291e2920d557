#!/usr/bin/env bash
# Starts the service: MariaDB with the service's database, the build, fastcgi-mono-server4 serving
# src as /DBService on 127.0.0.1:9000 and nginx on port 80 in front of it. Safe to run again: it
# restarts the ASP.NET host on the new build and reloads nginx.
set -e
cd "$(dirname "$0")"
service mariadb start
mysql < DBService.sql
dotnet build src/DBService.vbproj
pkill -f fastcgi-mono-server4 && sleep 1 || true
setsid fastcgi-mono-server4 /applications=/DBService:"$PWD/src" /socket=tcp:127.0.0.1:9000 \
    > /tmp/dbservice-fastcgi.log 2>&1 < /dev/null &
nginx -c "$PWD/nginx.conf" -s reload 2>/dev/null || nginx -c "$PWD/nginx.conf"
for i in $(seq 60); do
    curl -sf -o /dev/null "http://localhost/DBService/Service1.asmx?WSDL" && exit 0
    sleep 1
done
echo "The service did not answer at http://localhost/DBService/Service1.asmx" >&2
exit 1
