#!/bin/bash
# Builds the program, its stand-ins and the tests, then runs every test under Mono.
# Needs a display: run it under xvfb-run (as .ci/run does) or with DISPLAY set.
set -eo pipefail
here=$(cd "$(dirname "$0")" && pwd)
dotnet build "$here/tests/Tests.vbproj" -nologo -v q
runner=${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe
cd "$here/tests/bin/Debug/net48"
status=0
MONO_IOMAP=all timeout 1800 mono "$runner" Tests.dll -parallel none -noshadow "$@" | tee /tmp/fenvevik-tests.log || status=$?
awk '/Tests  Total:/ { gsub(",", ""); print $3 - $5 - $7 - $9 " passed, " $5 + $7 " failed" }' /tmp/fenvevik-tests.log
exit $status
