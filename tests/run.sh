#!/usr/bin/env bash
# Builds the program and its tests, then runs the tests under Mono on a virtual display.
set -uo pipefail
cd "$(dirname "$0")/.."
dotnet build tests/Quavoria.Tests/Quavoria.Tests.vbproj -nologo -v q || exit 1
packages=$(dotnet nuget locals global-packages --list | sed 's/^global-packages: //')
log=$(mktemp)
# A large nursery keeps the collector, and the finalizers it starts, from running mid-test: libgdiplus
# is not thread-safe, and a font finalized while a screen draws corrupts the heap and hangs the run.
export LANG=en_IN.UTF-8 MONO_IOMAP=all MONO_GC_PARAMS=nursery-size=512m
xvfb-run -a mono "$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" \
  tests/Quavoria.Tests/bin/Debug/net48/Quavoria.Tests.exe -noshadow -parallel none "$@" 2>&1 | tee "$log"
status=${PIPESTATUS[0]}
total=$(grep -o 'Total: [0-9]*' "$log" | tail -1 | grep -o '[0-9]*')
failed=$(grep -o 'Failed: [0-9]*' "$log" | tail -1 | grep -o '[0-9]*')
errors=$(grep -o 'Errors: [0-9]*' "$log" | tail -1 | grep -o '[0-9]*')
echo "$(( ${total:-0} - ${failed:-0} )) passed, $(( ${failed:-0} + ${errors:-0} )) failed"
exit $status
