#!/bin/sh
# Builds the theme and serves src/ at http://127.0.0.1:8080/maxblox/
cd "$(dirname "$0")" && dotnet build src || exit 1
fastcgi-mono-server4 --applications=/maxblox:src --socket=tcp:127.0.0.1:9000 &
exec nginx -p "$PWD" -c nginx.conf
