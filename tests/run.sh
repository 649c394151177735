#!/bin/bash
# Builds the program and its tests, runs the tests under Mono and Xvfb, and prints "N passed, N failed".
set -o pipefail
cd "$(dirname "$0")/.."
dotnet build tests/TELTEFEN.Tests.vbproj -nologo -v q || exit 1
export MONO_IOMAP=all
timeout 2400 xvfb-run -a mono ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe \
    tests/bin/Debug/net48/TELTEFEN.Tests.dll -noshadow | tee /tmp/xunit.out
rc=$?
line=$(grep -E "Total: [0-9]+, Errors: [0-9]+, Failed: [0-9]+" /tmp/xunit.out | tail -1)
total=$(echo "$line" | sed -E 's/.*Total: ([0-9]+).*/\1/'); err=$(echo "$line" | sed -E 's/.*Errors: ([0-9]+).*/\1/')
failed=$(echo "$line" | sed -E 's/.*Failed: ([0-9]+).*/\1/'); skipped=$(echo "$line" | sed -E 's/.*Skipped: ([0-9]+).*/\1/')
[ -z "$line" ] && { echo "0 passed, 1 failed"; exit 1; }
echo "$((total - failed - skipped)) passed, $((failed + err)) failed"
[ "$rc" -eq 0 ] && [ "$failed" -eq 0 ] && [ "$err" -eq 0 ]
