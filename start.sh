#!/usr/bin/env bash
# Starts the add-in as Revit does, in the Revit host stand-in:
#   bash start.sh <full command class name> [<model file>]
# Builds if needed, starts Xvfb when no DISPLAY is set, and runs the host from "/" with
# MONO_IOMAP=all (the add-in joins its paths with "\" and finds its folder relative to "/").
set -euo pipefail
root=$(cd "$(dirname "$0")" && pwd)
addin=$root/002_ZenvaLin/src/bin/Release/net48
dotnet build "$root/ZenvaLin.sln" -c Release -v q -nologo >/dev/null
if [ -z "${DISPLAY:-}" ]; then
  Xvfb :99 -screen 0 1280x1024x24 >/dev/null 2>&1 &
  export DISPLAY=:99
  sleep 2
fi
model=$(realpath "${2:-$addin/models/EdificioReferencia19.rvt}")
cd /
MONO_IOMAP=all exec mono "$root/stubs/Revit/bin/Release/net48/Revit.exe" "$addin/ZenvaLin.addin" "$model" ${1:+"$1"}
