#!/usr/bin/env bash
# Installs what is missing, builds the program and its tests, and runs the tests under Mono.
set -e
cd "$(dirname "$0")/.."
bash scripts/setup.sh
dotnet build tests/JobTracker.Tests -nologo -v q
. scripts/display.sh
log=$(mktemp)
set +e
mono ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe \
  tests/JobTracker.Tests/bin/Debug/net48/JobTracker.Tests.dll -noshadow | tee "$log"
rc=${PIPESTATUS[0]}
total=$(sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3 \4/p' "$log" | tail -1)
set -- $total
if [ -n "$1" ]; then echo "$(( $1 - $2 - $3 - $4 )) passed, $(( $2 + $3 )) failed, $4 skipped"; fi
rm -f "$log"
exit $rc
