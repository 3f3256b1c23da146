#!/usr/bin/env bash
# Builds and starts the program: on the desktop when DISPLAY is set, else in a virtual X display.
# A CUPS PDF queue stands in for the printer that Mono's printing needs.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build src -c Release -v quiet -nologo
bash printer.sh
# Mono's file dialogs start in the home folder's Desktop and refuse every typed path without it.
mkdir -p "$HOME/Desktop"
cd src/bin/Release/net48
if [ -n "${DISPLAY:-}" ]; then
  MONO_IOMAP=all exec mono WindowsApplication1.exe
else
  # A window manager activates the windows: the test window starts its run when it is activated.
  MONO_IOMAP=all exec xvfb-run -a -s "-screen 0 1366x850x24" sh -c 'openbox & exec mono WindowsApplication1.exe'
fi
