#!/bin/bash
# The README's start command: builds the program, then starts it under Mono.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build 003_WindowsApplication1/src/WindowsApplication1.vbproj -nologo -v q
cd 003_WindowsApplication1/src/bin/Debug/net48
exec mono WindowsApplication1.exe
