#!/usr/bin/env bash
# Builds the program and its tests, then runs the tests under mono and Xvfb.
set -e
cd "$(dirname "$0")/.."
dotnet build tests/Tests.vbproj -nologo -v q -c Debug
export MONO_IOMAP=all
set +e
xvfb-run -a mono ~/.nuget/packages/nunit.consolerunner/3.16.3/tools/nunit3-console.exe \
  tests/bin/Debug/net48/WindowsApplication1.Tests.dll --noresult --labels=Before --timeout=60000 --inprocess "$@" | tee tests/bin/console.log
rc=${PIPESTATUS[0]}
set -e
sed -n 's/.*Test Count: [0-9]*, Passed: \([0-9]*\), Failed: \([0-9]*\).*/\1 passed, \2 failed/p' tests/bin/console.log | tail -1
exit $rc
