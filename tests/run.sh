#!/usr/bin/env bash
# Builds the five programs, the library, the stand-ins and the tests, then runs the tests under Mono
# and Xvfb with the stand-in web server on 127.0.0.1:8731.
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build eTimeTrackLite.slnx -nologo -v q
packages=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')
runner="$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
export MONO_IOMAP=all
mono bin/StubServer.exe 8731 >/dev/null 2>&1 &
server=$!
trap 'kill $server 2>/dev/null || true' EXIT
cd tests/bin
status=0
xvfb-run -a mono "$runner" Enterprise.Tests.dll -noappdomain -parallel none -xml results.xml | tee output.txt || status=$?
summary=$(grep -o 'Total: [0-9]*, Errors: [0-9]*, Failed: [0-9]*, Skipped: [0-9]*' output.txt | tail -1 || true)
if [ -n "$summary" ]; then
  read -r total errors failed skipped <<< "$(echo "$summary" | tr -dc '0-9 ' | tr -s ' ')"
  echo "tests: $((total - failed - skipped)) passed, $((failed + errors)) failed, $skipped skipped"
fi
exit $status
