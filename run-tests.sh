#!/usr/bin/env bash
# Builds every project and runs every test under Mono inside Xvfb; ends with "N passed, N failed".
set -uo pipefail
cd "$(dirname "$0")"
dotnet build tests/Tests.vbproj -nologo -v q || exit 1
out=$(mktemp)
runner=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe)
export MONO_IOMAP=all
timeout 1800 xvfb-run -a -s "-screen 0 1280x1024x24" mono "$runner" tests/bin/Debug/net48/Tests.dll -parallel none -noshadow "$@" | tee "$out"
status=${PIPESTATUS[0]}
summary=$(grep -E "^=== TEST EXECUTION SUMMARY ===" -A3 "$out" | grep -oE "Total: [0-9]+, Errors: [0-9]+, Failed: [0-9]+, Skipped: [0-9]+" | tail -1)
total=$(echo "$summary" | grep -oE "Total: [0-9]+" | grep -oE "[0-9]+")
failed=$(echo "$summary" | grep -oE "Failed: [0-9]+" | grep -oE "[0-9]+")
errors=$(echo "$summary" | grep -oE "Errors: [0-9]+" | grep -oE "[0-9]+")
skipped=$(echo "$summary" | grep -oE "Skipped: [0-9]+" | grep -oE "[0-9]+")
echo "${failed:+$((total - failed - skipped)) passed, $((failed + errors)) failed}"
[ -n "$summary" ] && [ "$status" -eq 0 ]
