#!/bin/bash
# Builds the site, then serves src/ at http://127.0.0.1:8080/ with fastcgi-mono-server4 behind nginx until stopped.
cd "$(dirname "$0")" || exit 1
dotnet build src/App.vbproj || exit 1
PATH="$PWD/stubs:$PATH" fastcgi-mono-server4 /applications=/:"$PWD/src" /socket=tcp:127.0.0.1:9000 &
fastcgi=$!
trap 'kill $fastcgi' EXIT
nginx -p "$PWD" -c "$PWD/nginx.conf"
