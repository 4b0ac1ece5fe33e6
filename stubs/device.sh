#!/usr/bin/env bash
# Starts the panel's stand-in: builds stubs/ptyshim.so and stubs/LedDevice, then joins LedDevice
# to a pseudo terminal with socat, which the program lists as a serial port (default /dev/ttyUSB90).
# Usage: stubs/device.sh NAME SERIAL HW FW [LINK]    e.g. stubs/device.sh "Panel A" 123456 1.2 3.4
set -euo pipefail
here=$(cd "$(dirname "$0")" && pwd)
gcc -shared -fPIC -o "$here/ptyshim.so" "$here/ptyshim.c" -ldl
dotnet build -v q -nologo "$here/LedDevice/LedDevice.vbproj" >&2
export LED_EXE="$here/LedDevice/bin/Debug/net48/LedDevice.exe" LED_NAME="$1" LED_SN="$2" LED_HW="$3" LED_FW="$4"
exec socat "pty,raw,echo=0,link=${5:-/dev/ttyUSB90}" \
    SYSTEM:'exec mono \"$LED_EXE\" \"$LED_NAME\" \"$LED_SN\" \"$LED_HW\" \"$LED_FW\"'
