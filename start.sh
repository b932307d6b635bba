#!/usr/bin/env bash
# Builds and starts QuickParam under Mono (on Xvfb when no DISPLAY is set), together with the
# device stand-in on /dev/ttyUSB0, whose memory is kept in device-memory.txt here.
set -euo pipefail
top=$(cd "$(dirname "$0")" && pwd)
cd "$top"
dotnet build src -nologo -v q -clp:ErrorsOnly
dotnet build stubs/DeviceStandIn -nologo -v q -clp:ErrorsOnly
gcc -shared -fPIC -O2 -o stubs/DeviceStandIn/modemctl.so stubs/DeviceStandIn/modemctl.c -ldl
[ -f device-memory.txt ] || cp tests/QuickParam.Tests/data/device-memory.txt device-memory.txt
export MONO_IOMAP=all FONTCONFIG_FILE="$top/fonts.conf"
if [ -z "${DISPLAY:-}" ]; then
    Xvfb :98 -screen 0 1280x1024x24 >/dev/null 2>&1 &
    export DISPLAY=:98
    until [ -e /tmp/.X11-unix/X98 ]; do sleep 0.2; done
fi
[ -L /dev/ttyUSB0 ] && rm -f /dev/ttyUSB0
mono stubs/DeviceStandIn/bin/Debug/net48/DeviceStandIn.exe /dev/ttyUSB0 device-memory.txt &
device=$!
trap 'socats=$(pgrep -P $device); kill $(jobs -p) $socats 2>/dev/null' EXIT
until [ -e /dev/ttyUSB0 ]; do sleep 0.2; done
LD_PRELOAD="$top/stubs/DeviceStandIn/modemctl.so" mono src/bin/Debug/net48/QuickParam.exe
