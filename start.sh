#!/usr/bin/env bash
# Builds the program and starts it under Mono as its users run it, with the update server's stand-in.
# Uses $DISPLAY when set, else starts Xvfb on :77.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build src -nologo -v q
nginx -p stubs/update-server -c nginx.conf -s stop 2>/dev/null || true
nginx -p stubs/update-server -c nginx.conf
if [ -z "${DISPLAY:-}" ]; then
  Xvfb :77 -screen 0 1280x1024x24 >/dev/null 2>&1 &
  export DISPLAY=:77
  sleep 1
fi
LANG=it_IT.UTF-8 MONO_IOMAP=all http_proxy=http://127.0.0.1:8077 mono src/bin/Debug/net48/MoveBot40Test.exe
