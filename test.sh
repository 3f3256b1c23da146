#!/usr/bin/env bash
# Builds the program and its tests, then runs the tests under Mono in a virtual X display.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build tests/WindowsApplication1.Tests -c Release -v quiet -nologo
runner=$(find "${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48" -name xunit.console.exe | head -n 1)
MONO_IOMAP=all xvfb-run -a -s "-screen 0 1366x850x24" \
  mono "$runner" tests/WindowsApplication1.Tests/bin/Release/net48/WindowsApplication1.Tests.dll -parallel none
