#!/usr/bin/env bash
# Builds the program and its tests, then runs the tests under Mono on a virtual display.
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build tests/ChemMaths.Tests -nologo -v q
out=tests/ChemMaths.Tests/bin/Debug
export MONO_IOMAP=all
xvfb-run -a -s "-screen 0 1600x1200x24" mono "$out/xunit.console.exe" "$out/ChemMaths.Tests.dll" -parallel none -noshadow -noappdomain "$@"
