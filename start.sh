#!/usr/bin/env bash
# Builds and starts the program (inside Xvfb when there is no display).
# With --standin [HAT700|HAT780] it first starts the controller stand-in (stubs/controller.py):
# type /tmp/hat700/ttyHAT in the port box (or choose USB) to talk to it.
set -eu
cd "$(dirname "$0")"
dotnet build src -nologo -v q
gcc -shared -fPIC -o stubs/ptyshim.so stubs/ptyshim.c -ldl
if [ "${1:-}" = "--standin" ]; then
  mkdir -p /tmp/hat700
  python3 stubs/controller.py --link /tmp/hat700/ttyHAT --usb-link /tmp/hat700/usbHAT --model "${2:-HAT700}" &
  trap 'kill $!' EXIT
  export HAT700_USB_DEVICE=/tmp/hat700/usbHAT
fi
x=""; [ -n "${DISPLAY:-}" ] || x="xvfb-run -a"
LD_PRELOAD="$PWD/stubs/ptyshim.so" MONO_IOMAP=all $x mono src/bin/Debug/net48/HAT700.exe
