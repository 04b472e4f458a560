#!/usr/bin/env bash
# Builds the solution (Release) and runs the xunit tests under Mono, with an X display for
# Windows Forms and MONO_IOMAP=all for the paths joined with "\". Run from the project's root.
set -uo pipefail
root=$(cd "$(dirname "$0")/.." && pwd)
dotnet build "$root/ZenvaLin.sln" -c Release -v q -nologo || exit 1
if [ -z "${DISPLAY:-}" ]; then
  Xvfb :99 -screen 0 1280x1024x24 >/dev/null 2>&1 &
  export DISPLAY=:99
  sleep 2
fi
console=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe)
log=$(mktemp)
# The add-in finds its folder relative to "/", so the tests run from there.
(cd / && MONO_IOMAP=all mono "$console" "$root/tests/ZenvaLin.Tests/bin/Release/net48/ZenvaLin.Tests.dll" -noappdomain -parallel none "$@") 2>&1 | tee "$log"
status=${PIPESTATUS[0]}
summary=$(grep -E "Total: [0-9]+, Errors: [0-9]+, Failed: [0-9]+" "$log" | tail -1)
total=$(echo "$summary" | sed -E 's/.*Total: ([0-9]+).*/\1/')
errors=$(echo "$summary" | sed -E 's/.*Errors: ([0-9]+).*/\1/')
failed=$(echo "$summary" | sed -E 's/.*Failed: ([0-9]+).*/\1/')
skipped=$(echo "$summary" | sed -E 's/.*Skipped: ([0-9]+).*/\1/')
if [ -n "$summary" ]; then
  echo "xunit: $((total - failed - skipped)) passed, $((failed + errors)) failed, $skipped skipped"
fi
exit $status
