#!/usr/bin/env bash
# Starts the Poseidon Tools settings editor under Mono with MONO_IOMAP=all, on the user's display
# or on Xvfb where there is none. Build first: dotnet build tools.sln
set -euo pipefail
root=$(cd "$(dirname "$0")" && pwd)
export MONO_IOMAP=all
if [ -z "${DISPLAY:-}" ]; then
  Xvfb :89 -screen 0 1280x1024x24 -nolisten tcp >/dev/null 2>&1 &
  export DISPLAY=:89
fi
cd "$root/002_editsettings/src/bin/Debug/net48"
exec mono editsettings.exe "$@"
