#!/usr/bin/env bash
# Starts 002_WindowsUtilities (under Xvfb when there is no display).
set -euo pipefail
cd "$(dirname "$0")"
export MONO_IOMAP=all
dotnet build 002_WindowsUtilities/WindowsUtilities/WindowsUtilities.csproj -c Debug -nologo -v q
exe=002_WindowsUtilities/WindowsUtilities/bin/Debug/net48/WindowsUtilities.exe
if [ -n "${DISPLAY:-}" ]; then exec mono "$exe"; else exec xvfb-run -a -s "-screen 0 1280x1024x24" mono "$exe"; fi
