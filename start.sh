#!/usr/bin/env bash
# Builds and starts the program (inside Xvfb when there is no display).
set -eu
cd "$(dirname "$0")"
dotnet build src -nologo -v q
x=""; [ -n "${DISPLAY:-}" ] || x="xvfb-run -a"
MONO_IOMAP=all exec $x mono src/bin/Debug/net48/HAT700.exe
