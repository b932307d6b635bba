#!/usr/bin/env bash
# Builds QuickParam, its tests and the device stand-in, then runs the tests under Mono, with the
# device stand-in on /dev/ttyUSB0 and a port where nothing answers on /dev/ttyUSB9.
set -euo pipefail
top=$(cd "$(dirname "$0")" && pwd)
cd "$top"
dotnet build tests/QuickParam.Tests -nologo -v q -clp:ErrorsOnly
dotnet build stubs/DeviceStandIn -nologo -v q -clp:ErrorsOnly
gcc -shared -fPIC -O2 -o stubs/DeviceStandIn/modemctl.so stubs/DeviceStandIn/modemctl.c -ldl
work=$(mktemp -d)
cp tests/QuickParam.Tests/data/device-memory.txt "$work/"
export QUICKPARAM_DEVICE_MEMORY="$work/device-memory.txt" MONO_IOMAP=all FONTCONFIG_FILE="$top/fonts.conf"
if [ -z "${DISPLAY:-}" ]; then
    Xvfb :97 -screen 0 1280x1024x24 >/dev/null 2>&1 &
    export DISPLAY=:97
    until [ -e /tmp/.X11-unix/X97 ]; do sleep 0.2; done
fi
for link in /dev/ttyUSB0 /dev/ttyUSB9; do [ -L "$link" ] && rm -f "$link"; done
mono stubs/DeviceStandIn/bin/Debug/net48/DeviceStandIn.exe /dev/ttyUSB0 "$QUICKPARAM_DEVICE_MEMORY" &
device=$!
socat pty,raw,echo=0,link=/dev/ttyUSB9 pty,raw,echo=0 &
trap 'socats=$(pgrep -P $device); kill $(jobs -p) $socats 2>/dev/null' EXIT
until [ -e /dev/ttyUSB0 ] && [ -e /dev/ttyUSB9 ]; do sleep 0.2; done
cd "$work"
LD_PRELOAD="$top/stubs/DeviceStandIn/modemctl.so" mono "${NUGET_PACKAGES:-$HOME/.nuget/packages}"/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe "$top/tests/QuickParam.Tests/bin/Debug/net48/QuickParam.Tests.dll" "$@"
