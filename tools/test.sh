#!/bin/bash
# Builds the program, the stand-ins and the tests, starts the local mail server and runs the tests.
set -e
cd "$(dirname "$0")/.."
export MONO_IOMAP=all
dotnet build tests/BounceDetector.Tests.vbproj -nologo -v q
bash tools/mailserver.sh
out=$(mktemp)
set +e
xvfb-run -a mono "$HOME/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" \
  tests/bin/Debug/net48/BounceDetector.Tests.dll -parallel none | tee "$out"
rc=${PIPESTATUS[0]}
read -r total errors failed < <(grep -oE 'Total: [0-9]+, Errors: [0-9]+, Failed: [0-9]+' "$out" | grep -oE '[0-9]+' | tr '\n' ' ')
[ -n "$total" ] && echo "tests: $((total - errors - failed)) passed, $((errors + failed)) failed"
exit $rc
