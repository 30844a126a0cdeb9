#!/usr/bin/env bash
# Builds the program if needed and starts it under Mono (in Xvfb on :99 when there is no display),
# with the update-server stand-in on 127.0.0.1:8642 as its http_proxy.
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build src/RestaurantGate.vbproj -nologo -v q
export LANG=en_US.UTF-8 MONO_IOMAP=all
python3 stubs/update-server/server.py 8642 >/dev/null &
srv=$!; trap 'kill $srv' EXIT
export http_proxy=http://127.0.0.1:8642
if [ -z "${DISPLAY:-}" ]; then
  Xvfb :99 -screen 0 1280x800x24 >/dev/null 2>&1 &
  export DISPLAY=:99
  sleep 1
fi
cd src/bin/Debug/net48
mono RestaurantGate.exe
