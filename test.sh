#!/usr/bin/env bash
# Builds both programs, the stand-ins in stubs/ and the tests, then runs every test under Mono.
# The tests open windows: without DISPLAY this starts an X display of 1366x768 through xvfb-run.
set -euo pipefail
cd "$(dirname "$0")"
if [ -z "${DISPLAY:-}" ]; then
    exec xvfb-run -a -s "-screen 0 1366x768x24" "$0" "$@"
fi

for project in stubs/ElroDexInstaller stubs/SqlServerStandIn 001_KitchenDisplayPOS/tests 002_Sass/tests; do
    dotnet build "$project" -nologo -v quiet "-clp:ErrorsOnly;NoSummary"
done

packages=$(dotnet nuget locals global-packages --list | sed 's/^global-packages: //')
runner="$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
passed=0 failed=0 status=0
for tests in 001_KitchenDisplayPOS/tests/bin/Debug/net48/KitchenDisplayPOS.Tests.dll 002_Sass/tests/bin/Debug/net48/Sass.Tests.dll; do
    output=$(mktemp)
    mono "$runner" "$tests" -parallel none | tee "$output" || status=1
    summary=$(grep -o 'Total: [0-9]*, Errors: [0-9]*, Failed: [0-9]*, Skipped: [0-9]*' "$output" | tr -dc '0-9 ' || true)
    rm -f "$output"
    # A runner that ended without its summary counts as one failure.
    if [ -z "$summary" ]; then failed=$((failed + 1)); continue; fi
    read -r total errors failures skipped <<< "$summary"
    passed=$((passed + total - errors - failures - skipped))
    failed=$((failed + errors + failures))
done
echo "tests: $passed passed, $failed failed"
[ "$failed" -eq 0 ] && exit "$status"
exit 1
