#!/usr/bin/env bash
# Builds BelvaNo and the stand-in web server (stubs/server), starts the server on 127.0.0.1 and runs
# BelvaNo through it as its HTTP proxy, with the browser stand-in (stubs/browser) first on PATH and the fonts of
# fonts.conf. With no display it runs under Xvfb.
set -e
cd "$(dirname "$0")"
if [ -z "${DISPLAY:-}" ]; then exec xvfb-run -a bash "$0" "$@"; fi
port=${BELVANO_SERVER_PORT:-8642}
env -u http_proxy dotnet build -nologo -v q stubs/server/StandInServer.vbproj
env -u http_proxy dotnet build -nologo -v q src/BelvaNo.vbproj
mono stubs/server/bin/Debug/net48/StandInServer.exe stubs/server/www "$port" &
server=$!
trap 'kill $server' EXIT
until (exec 3<>/dev/tcp/127.0.0.1/$port) 2>/dev/null; do sleep 0.2; done
PATH=$PWD/stubs/browser:$PATH FONTCONFIG_FILE=$PWD/fonts.conf http_proxy=http://127.0.0.1:$port MONO_IOMAP=all mono src/bin/Debug/net48/BelvaNo.exe
