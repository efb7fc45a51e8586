#!/usr/bin/env bash
# Builds every project and runs the tests under Mono (through xvfb-run when there is no display).
# Prints the closing line "N passed, N failed"; exits non-zero on any failure.
set -u
cd "$(dirname "$0")/.."
dotnet build Calriria.slnx -nologo -v:q || exit 1
export MONO_IOMAP=all LANG=it_IT.UTF-8
source scripts/services.sh
trap stop_services EXIT
mkdir -p run
runner=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)
xvfb=""; [ -z "${DISPLAY:-}" ] && xvfb="xvfb-run -a"
timeout 900 $xvfb mono "$runner" tests/Calriria.Tests/bin/Debug/Calriria.Tests.dll -xml run/test-results.xml -noshadow 2>&1 | tee run/test-output.txt
rc=${PIPESTATUS[0]}
total=$(grep -o 'Total: [0-9]*' run/test-output.txt | tail -1 | grep -o '[0-9]*')
failed=$(grep -o 'Failed: [0-9]*' run/test-output.txt | tail -1 | grep -o '[0-9]*')
errors=$(grep -o 'Errors: [0-9]*' run/test-output.txt | tail -1 | grep -o '[0-9]*')
total=${total:-0}; failed=$(( ${failed:-0} + ${errors:-0} ))
echo "$(( total - ${failed} )) passed, ${failed} failed"
[ "$rc" -eq 0 ] && [ "$total" -gt 0 ]
