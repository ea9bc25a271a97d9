#!/bin/bash
# The README's start command: builds the program and the stand-ins, then starts the program under Mono
# (under a new Xvfb display when there is none).
set -euo pipefail
cd "$(dirname "$0")"
dotnet build 003_WindowsApplication1/src/WindowsApplication1.vbproj -nologo -v q
bash stubs/build.sh
export MONO_IOMAP=all
export LD_LIBRARY_PATH="$PWD/stubs/bin${LD_LIBRARY_PATH:+:$LD_LIBRARY_PATH}"
export VIDEOCAPX_CAMERAS="${VIDEOCAPX_CAMERAS:-$PWD/stubs/VideoCapX/cameras}"
if [ -z "${DISPLAY:-}" ]; then
    export DISPLAY=:77
    Xvfb "$DISPLAY" -screen 0 1024x768x24 >/dev/null 2>&1 &
    trap 'kill $! 2>/dev/null' EXIT
    sleep 1
fi
cd 003_WindowsApplication1/src/bin/Debug/net48
mono WindowsApplication1.exe
