#!/bin/bash
# Builds the site and serves it at http://127.0.0.1:8080/WebForm1.aspx: Mono's FastCGI server
# runs src/ behind nginx. Stays in the foreground; ending it stops both servers.
set -e
cd "$(dirname "$0")"
dotnet build src/vbUserControlSample.vbproj
mkdir -p run
trap 'kill $(jobs -p) 2>/dev/null' EXIT
trap 'exit 143' INT TERM
PATH="$PWD/stubs:$PATH" fastcgi-mono-server4 /applications=/:"$PWD/src" /socket=tcp:127.0.0.1:9000 &
nginx -p "$PWD" -c nginx.conf &
wait -n
