#!/usr/bin/env bash
# Builds the program and runs all its tests under Mono and Xvfb.
source "$(dirname "$0")/setup.sh"
packages=$(dotnet nuget locals global-packages --list | sed 's/^global-packages: //')
set +e
log=$(mktemp)
MONO_IOMAP=all xvfb-run -a -s "-screen 0 1280x1024x24" mono "$packages/nunit.consolerunner/3.16.3/tools/nunit3-console.exe" \
  tests/ChangeName.Tests/bin/Release/net48/ChangeName.Tests.dll --noresult | tee "$log"
status=${PIPESTATUS[0]}
sed -n 's/.*Test Count: [0-9]*, Passed: \([0-9]*\), Failed: \([0-9]*\).*/\1 passed, \2 failed/p' "$log"
exit $status
