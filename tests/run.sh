#!/bin/bash
# Builds the program, the stand-ins and the tests, then runs the tests under Mono and Xvfb.
set -uo pipefail
cd "$(dirname "$0")/.."
dotnet build tests/SytaVan.Tests.vbproj -nologo -v q || exit 1
RUNNER=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)
export MONO_IOMAP=all
LOG=$(mktemp)
xvfb-run -a mono "$RUNNER" tests/bin/Debug/net48/SytaVan.Tests.dll -parallel none -noshadow 2>&1 | tee "$LOG"
rc=${PIPESTATUS[0]}
tot=$(grep -oE "Total: [0-9]+" "$LOG" | tail -1 | grep -oE "[0-9]+")
fail=$(grep -oE "Failed: [0-9]+" "$LOG" | tail -1 | grep -oE "[0-9]+")
err=$(grep -oE "Errors: [0-9]+" "$LOG" | tail -1 | grep -oE "[0-9]+")
echo "$(( ${tot:-0} - ${fail:-0} - ${err:-0} )) passed, $(( ${fail:-0} + ${err:-0} )) failed"
exit $rc
