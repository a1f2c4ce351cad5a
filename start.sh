#!/bin/bash
# Builds the site, then serves it on http://127.0.0.1:$PORT (default 8080) until stopped.
set -e
cd "$(dirname "$0")"
PORT=${PORT:-8080}
FASTCGI=$((PORT + 1))
RUN=$(mktemp -d)
dotnet build src/App.vbproj -nologo -v q
sed -e "s|@PORT@|$PORT|; s|@FASTCGI@|$FASTCGI|; s|@RUN@|$RUN|" nginx.conf > "$RUN/nginx.conf"
trap 'kill $(jobs -p) 2>/dev/null; rm -rf "$RUN"' EXIT
trap 'exit' TERM INT
export MONO_IOMAP=all
fastcgi-mono-server4 --applications=/:"$PWD/src" --socket=tcp:127.0.0.1:$FASTCGI &
nginx -c "$RUN/nginx.conf" -g 'daemon off;' &
wait
