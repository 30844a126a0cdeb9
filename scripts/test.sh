#!/usr/bin/env bash
# Builds the program and its tests, then runs the tests under Mono (in Xvfb when there is no display).
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build tests/RestaurantGate.Tests.vbproj -nologo -v q
export LANG=en_US.UTF-8 MONO_IOMAP=all
runner="$(find ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48 -name xunit.console.exe)"
cd tests/bin/Debug/net48
if [ -z "${DISPLAY:-}" ]; then
  exec timeout 1800 xvfb-run -a -s "-screen 0 1280x800x24" mono "$runner" RestaurantGate.Tests.dll -parallel none -noshadow
fi
exec timeout 1800 mono "$runner" RestaurantGate.Tests.dll -parallel none -noshadow
