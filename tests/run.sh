#!/bin/bash
# The README's test command: builds everything and the native stand-ins, then runs the tests under Mono
# (under a new Xvfb display when there is none).
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build WindowsApplication1.slnx -nologo -v q
bash stubs/build.sh
export MONO_IOMAP=all
export LD_LIBRARY_PATH="$PWD/stubs/bin${LD_LIBRARY_PATH:+:$LD_LIBRARY_PATH}"
if [ -z "${DISPLAY:-}" ]; then
    export DISPLAY=:78
    Xvfb "$DISPLAY" -screen 0 1024x768x24 >/dev/null 2>&1 &
    trap 'kill $! 2>/dev/null' EXIT
    sleep 1
fi
packages=$(dotnet nuget locals global-packages --list | sed 's/^global-packages: *//')
mono "$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" tests/WindowsApplication1.Tests/bin/Debug/net48/WindowsApplication1.Tests.dll -parallel none
