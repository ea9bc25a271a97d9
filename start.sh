#!/bin/bash
# The README's start command: builds the program and the stand-ins, starts the stand-in servers (data kept in
# stubs/data), then starts the program under Mono (under a new Xvfb display when there is none).
set -euo pipefail
cd "$(dirname "$0")"
dotnet build src/WindowsApplication1/WindowsApplication1.vbproj -nologo -v q
export STUB_DATA="$PWD/stubs/data" VIDEOCAPX_CAMERAS="${VIDEOCAPX_CAMERAS:-$PWD/stubs/VideoCapX/cameras}"
. stubs/env.sh
cd src/WindowsApplication1/bin/Debug/net48
mono WindowsApplication1.exe
