#!/usr/bin/env bash
# Builds both programs and the SQL Server stand-in, starts the stand-in on a fresh database (and
# Xvfb when no display is set), then runs both programs' tests under Mono.
set -eu
cd "$(dirname "$0")"
export MONO_IOMAP=all
work=$(mktemp -d)
trap 'kill $(jobs -p) 2>/dev/null; rm -rf "$work"' EXIT
if [ -z "${DISPLAY:-}" ]; then
  Xvfb :97 -screen 0 1280x800x24 -noreset >/dev/null 2>&1 &
  export DISPLAY=:97
fi
dotnet build stubs/SqlServerStandIn
dotnet build 001_SQLServer2005Xml/tests
dotnet build 002_WindowsApplication1/tests
# A copy of the runner, so that 001's export (into data/ beside the runner's folder) lands in $work.
cp -r "${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48" "$work/runner"
dotnet stubs/SqlServerStandIn/bin/Debug/net10.0/SqlServerStandIn.dll "$work/myProductData.db" 1433 001_SQLServer2005Xml/src/myProductInfo.sql > "$work/standin.log" 2>&1 &
until grep -q listening "$work/standin.log"; do kill -0 $! || { cat "$work/standin.log"; exit 1; }; sleep 0.2; done
mono "$work/runner/xunit.console.exe" 002_WindowsApplication1/tests/bin/Debug/net48/WindowsApplication1.Tests.dll
mono "$work/runner/xunit.console.exe" 001_SQLServer2005Xml/tests/bin/Debug/net48/SQLServer2005Xml.Tests.dll
