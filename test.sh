#!/usr/bin/env bash
# Builds both programs and the tests, then runs the tests under Mono inside Xvfb.
set -euo pipefail
cd "$(dirname "$0")"
export MONO_IOMAP=all
dotnet build tests/Tests.vbproj -c Debug -nologo -v q
runner="$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')/xunit.runner.console/2.9.3/tools/net452/xunit.console.exe"
# Every run starts on a fresh, empty Mono registry (the user part lives under HOME, the machine
# part under MONO_REGISTRY_PATH), so a test that needs a key makes it itself.
run_home="$(mktemp -d)"
trap 'rm -rf "$run_home"' EXIT
# Mono's file dialogs open on the desktop folder and stop answering where it is missing.
mkdir -p "$run_home/Desktop" "$run_home/registry"
HOME="$run_home" MONO_REGISTRY_PATH="$run_home/registry" \
    timeout 1800 xvfb-run -a -s "-screen 0 1280x1024x24" mono "$runner" tests/bin/Debug/net48/Tests.dll -parallel none -noshadow "$@"
