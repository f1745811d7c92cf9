#!/bin/bash
# Builds everything and runs the tests under Mono, in a virtual display when none is set. The runner is copied next
# to the tests so that the program's startup folder (Application.StartupPath) is the tests' output folder.
# -noshadow: the program is loaded from there too, so Mono finds the native stand-ins (lib*.so) beside it.
set -e
cd "$(dirname "$0")"
dotnet build WindowsApplication1.sln
out=Tests/bin/Debug/net48
cp -u "$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')"/xunit.runner.console/2.9.3/tools/net48/* "$out/"
export MONO_IOMAP=all LD_PRELOAD="$PWD/$out/libwinpath.so" FONTCONFIG_FILE="$PWD/stubs/fonts/fonts.conf"
if [ -n "$DISPLAY" ]; then
  mono "$out/xunit.console.exe" "$out/Tests.dll" -noshadow "$@"
else
  xvfb-run -a -s "-screen 0 1280x1024x24" mono "$out/xunit.console.exe" "$out/Tests.dll" -noshadow "$@"
fi
