#!/usr/bin/env bash
# Builds the program and its tests, starts the update server's stand-in and runs the tests under Xvfb.
set -euo pipefail
cd "$(dirname "$0")/.."
timeout 600 dotnet build tests -nologo -v q
nginx -p stubs/update-server -c nginx.conf -s stop 2>/dev/null || true
nginx -p stubs/update-server -c nginx.conf
trap 'nginx -p stubs/update-server -c nginx.conf -s stop' EXIT
# --inprocess: under Mono the separate test agent sometimes drops its connection while it stops,
# after every test has passed, and the runner then fails the run.
runner="$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')/nunit.consolerunner/3.16.3/tools/nunit3-console.exe"
LANG=it_IT.UTF-8 MONO_IOMAP=all http_proxy=http://127.0.0.1:8077 timeout 1200 \
  xvfb-run -a mono "$runner" tests/bin/Debug/net48/MoveBot40Test.Tests.dll --noresult --inprocess --timeout=60000 "$@"
