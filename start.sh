#!/usr/bin/env bash
# Starts TSViewer with its stand-ins (see README.md): builds it, starts the web stand-in and runs
# the program from its own folder.
set -e
cd "$(dirname "$0")"
top=$(pwd)
port=${WEBSTUB_PORT:-8123}
dotnet build src/TSViewer.vbproj -nologo -v q
dotnet build stubs/WebStub/WebStub.vbproj -nologo -v q -o stubs/WebStub/bin/run
bash stubs/web-setup.sh
if [ -z "${DISPLAY:-}" ]; then
  Xvfb :99 -screen 0 1280x1024x24 >/dev/null 2>&1 &
  xvfb=$!
  export DISPLAY=:99
  sleep 1
fi
mono stubs/WebStub/bin/run/WebStub.exe $port "$top/stubs/web" "$top/stubs/.certs/server.pfx" &
webstub=$!
trap 'kill $webstub ${xvfb:-} 2>/dev/null' EXIT
cd src/bin/Debug/net48
http_proxy=http://127.0.0.1:$port MONO_IOMAP=all mono TSViewer.exe
