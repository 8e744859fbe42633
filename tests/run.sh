#!/usr/bin/env bash
# Builds the program and its tests, then runs the tests under Mono on a virtual display.
# The result is read from the runner's summary: Mono may crash while finalizing forms at exit,
# after the summary is printed.
set -uo pipefail
cd "$(dirname "$0")/.."
dotnet build tests/ChemMaths.Tests -nologo -v q || exit 1
out=tests/ChemMaths.Tests/bin/Debug
export MONO_IOMAP=all
xvfb-run -a -s "-screen 0 1600x1200x24" mono "$out/xunit.console.exe" "$out/ChemMaths.Tests.dll" -parallel none -noshadow -noappdomain "$@" 2>&1 | tee "$out/tests.log"
summary=$(grep -oE "Total: [0-9]+, Errors: [0-9]+, Failed: [0-9]+, Skipped: [0-9]+" "$out/tests.log" | tail -1)
[ -n "$summary" ] || { echo "no test summary"; exit 1; }
read -r total errors failed skipped <<<"$(echo "$summary" | grep -oE "[0-9]+" | tr '\n' ' ')"
echo "$((total - errors - failed - skipped)) passed, $((errors + failed)) failed, $skipped skipped"
[ "$total" -gt 0 ] && [ "$errors" -eq 0 ] && [ "$failed" -eq 0 ]
