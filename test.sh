#!/usr/bin/env bash
# Builds the program and its tests, starts the PDF printer queue, then runs the tests under Mono in a virtual X display.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build tests/WindowsApplication1.Tests -c Release -v quiet -nologo
bash printer.sh
# Mono's file dialogs start in the home folder's Desktop and refuse every typed path without it.
mkdir -p "$HOME/Desktop"
# The runner sits beside the tests, so that the program's files (logo.png, hard.ini) are beside
# the running executable, as they are beside the program.
out=tests/WindowsApplication1.Tests/bin/Release/net48
cp "${NUGET_PACKAGES:-$HOME/.nuget/packages}"/xunit.runner.console/2.9.3/tools/net48/* "$out"/
MONO_IOMAP=all xvfb-run -a -s "-screen 0 1366x850x24" \
  mono "$out"/xunit.console.exe "$out"/WindowsApplication1.Tests.dll -parallel none
