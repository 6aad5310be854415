#!/bin/sh
# Builds every project and runs the tests under Mono; the last line reads "N passed, N failed".
set -e
cd "$(dirname "$0")"
. ./scripts/need.sh
need mono mono-complete
need xvfb-run xvfb
install_needed

dotnet build Clinic.sln -nologo -v q
RUNNER="$HOME/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
set +e
XVFB=""
[ -z "$DISPLAY" ] && XVFB="xvfb-run -a"
MONO_IOMAP=all $XVFB mono "$RUNNER" tests/bin/Debug/net48/ClinicTests.dll -noshadow -noappdomain "$@" | tee test-results.txt
set -e
SUMMARY=$(grep -E "Total: [0-9]+" test-results.txt | tail -1)
rm -f test-results.txt
TOTAL=$(echo "$SUMMARY" | sed -E 's/.*Total: ([0-9]+).*/\1/')
FAILED=$(echo "$SUMMARY" | sed -E 's/.*Failed: ([0-9]+).*/\1/')
ERRORS=$(echo "$SUMMARY" | sed -E 's/.*Errors: ([0-9]+).*/\1/')
SKIPPED=$(echo "$SUMMARY" | sed -E 's/.*Skipped: ([0-9]+).*/\1/')
if [ -z "$SUMMARY" ]; then TOTAL=0; FAILED=1; ERRORS=0; SKIPPED=0; fi
FAILED=$((FAILED + ERRORS))
echo "$((TOTAL - FAILED - SKIPPED)) passed, $FAILED failed"
[ "$FAILED" -eq 0 ]
