#!/bin/bash
# Builds the program and starts it under Mono, in a virtual display when none is set.
set -e
cd "$(dirname "$0")"
export MONO_IOMAP=all
dotnet build WindowsApplication1.sln
exe=001_WindowsApplication1/src/bin/Debug/net48/WindowsApplication1.exe
if [ -n "$DISPLAY" ]; then
  mono "$exe"
else
  xvfb-run -a -s "-screen 0 1280x1024x24" mono "$exe"
fi
