#!/usr/bin/env bash
# Builds the program, the SimpleUSB stand-in and the tests, then runs the tests under Xvfb and Mono:
# once against the standard radio, once against the expanded one (tests marked Radio=Expanded).
set -eu
cd "$(dirname "$0")/.."
dotnet build tests/OBVORIA.Tests.vbproj -nologo -v q -clp:ErrorsOnly
runner=~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe
# One X server for both runs: Xvfb takes a free display and writes its number; the runs start
# only once a client (xdpyinfo) has connected to it.
display=$(mktemp)
Xvfb -displayfd 3 -screen 0 1400x1000x24 -nolisten tcp 3>"$display" 2>/dev/null &
trap "kill $! 2>/dev/null; rm -f $display" EXIT
for i in $(seq 60); do
    [ -s "$display" ] && DISPLAY=:$(cat "$display") xdpyinfo >/dev/null 2>&1 && break
    sleep 1
done
export DISPLAY=:$(cat "$display")
xdpyinfo >/dev/null
run() { MONO_IOMAP=all mono "$runner" tests/bin/Debug/net48/OBVORIA.Tests.dll -noshadow "$@"; }
run -notrait Radio=Expanded
OBVORIA_RADIO="$PWD/stubs/radio_expanded.txt" run -trait Radio=Expanded
