#!/bin/bash
# The README's test command: builds everything, starts the stand-ins with fresh data, then runs the tests under Mono
# (under a new Xvfb display when there is none).
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build WindowsApplication1.slnx -nologo -v q
packages=$(dotnet nuget locals global-packages --list | sed 's/^global-packages: *//')
export STUB_DATA="$(mktemp -d)"
. stubs/env.sh
mono "$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" tests/WindowsApplication1.Tests/bin/Debug/net48/WindowsApplication1.Tests.dll -parallel none "$@" | tee "$STUB_DATA/xunit.log"
sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/echo "$((\1 - \2 - \3 - \4)) passed, $((\2 + \3)) failed, \4 skipped"/p' "$STUB_DATA/xunit.log" | bash
