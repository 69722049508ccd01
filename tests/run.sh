#!/usr/bin/env bash
# Builds the program and its tests, then runs the tests under Mono (inside Xvfb when there is
# no display). Prints "N passed, N failed" and fails when a test fails.
set -eu
cd "$(dirname "$0")/.."
dotnet build tests/HAT700.Tests -nologo -v q
gcc -shared -fPIC -o stubs/ptyshim.so stubs/ptyshim.c -ldl
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
x=""; [ -n "${DISPLAY:-}" ] || x="xvfb-run -a"
set +e
LD_PRELOAD="$PWD/stubs/ptyshim.so" MONO_IOMAP=all $x mono "$runner" tests/HAT700.Tests/bin/Debug/net48/HAT700.Tests.dll -noshadow 2>&1 | tee /tmp/hat700-tests.log
set -e
summary=$(grep -E "Total: [0-9]+" /tmp/hat700-tests.log | tail -1)
total=$(sed -E 's/.*Total: ([0-9]+).*/\1/' <<<"$summary")
failed=$(sed -E 's/.*Failed: ([0-9]+).*/\1/' <<<"$summary")
errors=$(sed -E 's/.*Errors: ([0-9]+).*/\1/' <<<"$summary")
skipped=$(sed -E 's/.*Skipped: ([0-9]+).*/\1/' <<<"$summary")
[ -n "$summary" ] || { echo "0 passed, 1 failed"; exit 1; }
echo "$((total - failed - skipped)) passed, $((failed + errors)) failed"
[ "$((failed + errors))" -eq 0 ] && [ "$total" -gt 0 ]
