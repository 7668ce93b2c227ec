#!/usr/bin/env bash
# Builds both programs and runs their tests under Mono, on Xvfb when no display is set.
set -eu
cd "$(dirname "$0")"
export MONO_IOMAP=all
if [ -z "${DISPLAY:-}" ]; then
  Xvfb :97 -screen 0 1280x800x24 >/dev/null 2>&1 &
  xvfb=$!
  trap 'kill $xvfb' EXIT
  export DISPLAY=:97
fi
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
dotnet build 002_WindowsApplication1/tests
mono "$runner" 002_WindowsApplication1/tests/bin/Debug/net48/WindowsApplication1.Tests.dll
