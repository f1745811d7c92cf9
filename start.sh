#!/bin/bash
# Builds the program and starts it under Mono (in a virtual display when none is set), with the device stand-in
# running beside it for LAN mode (it listens on 127.0.0.1: 55000-55003 and FTP on 21, which needs root).
set -e
cd "$(dirname "$0")"
bash print-setup.sh
dotnet build WindowsApplication1.sln
out=WindowsApplication1/src/bin/Debug/net48
export MONO_IOMAP=all FONTCONFIG_FILE="$PWD/stubs/fonts/fonts.conf"
mono stubs/device/bin/Debug/net48/Device.exe --store "${DEVICE_STORE:-/tmp/device_store}" > /tmp/device.log 2>&1 &
device=$!
trap 'kill $device 2>/dev/null' EXIT
export LD_PRELOAD="$PWD/$out/libwinpath.so"
if [ -n "$DISPLAY" ]; then
  mono "$out/WindowsApplication1.exe"
else
  xvfb-run -a -s "-screen 0 1280x1024x24" mono "$out/WindowsApplication1.exe"
fi
