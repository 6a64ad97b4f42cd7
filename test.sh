#!/bin/bash
# Builds the program, its stand-ins and the tests, then runs the tests under Xvfb with Mono.
set -o pipefail
cd "$(dirname "$0")"
dotnet build -nologo -v q tests/Tests.vbproj || exit 1
dotnet build -nologo -v q stubs/SqlServer/SqlServer.vbproj || exit 1
# The runner runs from the tests' folder in its own AppDomain, as the program runs from its own folder.
cp ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.* tests/bin/Debug/ || exit 1
export MONO_IOMAP=all
OUT=$(mktemp)
timeout 2400 xvfb-run -a -s "-screen 0 1600x1000x24" mono tests/bin/Debug/xunit.console.exe tests/bin/Debug/HX_VALMELOR_ERP_SYS.Tests.dll -parallel none -noshadow -appdomains denied "$@" 2>&1 | tee "$OUT"
RC=$?
SUMMARY=$(grep -E "^ *=== TEST EXECUTION SUMMARY|Total: [0-9]+" "$OUT" | tail -1)
TOTAL=$(echo "$SUMMARY" | sed -n 's/.*Total: \([0-9]*\).*/\1/p'); FAILED=$(echo "$SUMMARY" | sed -n 's/.*Failed: \([0-9]*\).*/\1/p'); ERRORS=$(echo "$SUMMARY" | sed -n 's/.*Errors: \([0-9]*\).*/\1/p')
SKIPPED=$(echo "$SUMMARY" | sed -n 's/.*Skipped: \([0-9]*\).*/\1/p')
[ -n "$TOTAL" ] || { echo "the test run ended before its summary (exit $RC)"; exit 1; }
echo "tests: $((TOTAL - FAILED - SKIPPED)) passed, $((FAILED + ERRORS)) failed, $SKIPPED skipped"
# Mono's finalizers of WinForms controls may throw while the process exits, after the summary: the summary decides.
[ "$TOTAL" -gt 0 ] && [ $((FAILED + ERRORS)) -eq 0 ]
