#!/bin/bash
# Builds everything and runs the tests under Mono, in a virtual display when none is set.
set -e
cd "$(dirname "$0")"
export MONO_IOMAP=all
dotnet build WindowsApplication1.sln
runner="$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
if [ -n "$DISPLAY" ]; then
  mono "$runner" Tests/bin/Debug/net48/Tests.dll "$@"
else
  xvfb-run -a -s "-screen 0 1280x1024x24" mono "$runner" Tests/bin/Debug/net48/Tests.dll "$@"
fi
