#!/usr/bin/env bash
# Builds the program, writes this machine's settings where missing (setup-machine.sh) and starts it,
# under xvfb-run when there is no display.
set -e
cd "$(dirname "$0")"
bash setup-machine.sh
dotnet build src/mivobex.vbproj
cd src/bin/Debug/net48
export MONO_IOMAP=all
if [ -n "$DISPLAY" ]; then exec mono mivobex.exe; else exec xvfb-run -a -s "-screen 0 1280x1024x24" mono mivobex.exe; fi
