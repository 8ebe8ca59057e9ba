#!/usr/bin/env bash
# Builds the program, the SimpleUSB stand-in and the tests, then runs the tests under Xvfb and Mono:
# once against the standard radio, once against the expanded one (tests marked Radio=Expanded).
set -eu
cd "$(dirname "$0")/.."
dotnet build tests/OBVORIA.Tests.vbproj -nologo -v q -clp:ErrorsOnly
runner=~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe
run() { MONO_IOMAP=all xvfb-run -a -s "-screen 0 1400x1000x24" mono "$runner" tests/bin/Debug/net48/OBVORIA.Tests.dll -noshadow "$@"; }
run -notrait Radio=Expanded
OBVORIA_RADIO="$PWD/stubs/radio_expanded.txt" run -trait Radio=Expanded
