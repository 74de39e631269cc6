#!/bin/bash
# Builds the program and its tests, makes the test database afresh and runs the tests under Mono;
# arguments go to the xunit runner (e.g. -class StartTests).
set -e
cd "$(dirname "$0")/.."
db/setup.sh PatientTrackingTest --fresh
dotnet build tests/Tests.vbproj -nologo -v q
export MONO_IOMAP=all
runner=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe
[ -n "$DISPLAY" ] || exec xvfb-run -a mono "$runner" tests/bin/Debug/net48/Tests.dll -parallel none "$@"
exec mono "$runner" tests/bin/Debug/net48/Tests.dll -parallel none "$@"
