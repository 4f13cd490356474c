#!/usr/bin/env bash
# Starts 001_Windows8Manager (under Xvfb when there is no display).
set -euo pipefail
cd "$(dirname "$0")"
export MONO_IOMAP=all
# Windows host programs that the screens start find their stand-ins on PATH
# (stubs/dism: Dism.exe; stubs/bcdedit: bcdedit.exe, its store in $BCDEDIT_STORE or beside it).
dotnet build stubs/bcdedit/bcdedit.csproj -c Debug -nologo -v q
export PATH="$PWD/stubs/dism:$PWD/stubs/bcdedit/bin/Debug/net48:$PATH"
dotnet build 001_Windows8Manager/src/Windows8Manager.vbproj -c Debug -nologo -v q
exe=001_Windows8Manager/src/bin/Debug/net48/Windows8Manager.exe
if [ -n "${DISPLAY:-}" ]; then exec mono "$exe"; else exec xvfb-run -a -s "-screen 0 1280x1024x24" mono "$exe"; fi
