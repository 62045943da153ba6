#!/usr/bin/env bash
# Builds the program and its tests, then runs the tests under Mono inside a virtual display.
set -uo pipefail
root=$(cd "$(dirname "$0")/.." && pwd)
dotnet build "$root/tests/CL28.Tests.vbproj" -nologo -v q || exit 1
# The module stand-in, started afresh: a pty with the emulated module on its other end (see README).
rm -f /tmp/cl28/flash.bin
"$root/stubs/module/start.sh" >/dev/null || exit 1
runner=$(ls "${NUGET_PACKAGES:-$HOME/.nuget/packages}"/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)
out=$(mktemp)
# A second try only when the virtual display refused the first connection.
for try in 1 2; do
  MONO_IOMAP=all timeout 1800 xvfb-run -a env LD_PRELOAD="$root/stubs/module/libptyioctl.so" mono "$runner" "$root/tests/bin/Debug/net48/CL28.Tests.dll" -noshadow -noappdomain 2>&1 | tee "$out"
  rc=${PIPESTATUS[0]}
  grep -q 'Total: ' "$out" || ! grep -q 'Could not open display' "$out" && break
done
read -r total errors failed skipped < <(sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3 \4/p' "$out")
rm -f "$out"
[ -n "${total:-}" ] || { echo "0 passed, 1 failed"; exit 1; }
echo "$((total - errors - failed - skipped)) passed, $((failed + errors)) failed, $skipped skipped"
exit "$rc"
