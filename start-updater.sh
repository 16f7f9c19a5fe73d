#!/usr/bin/env bash
# Starts the depot stand-in on 127.0.0.1, then the Community Tools Updater pointed at it (its url
# and server settings), under Mono with MONO_IOMAP=all, on the user's display or on Xvfb where
# there is none. The explorer.exe stand-in is put first on PATH. Build first: dotnet build tools.sln
set -euo pipefail
root=$(cd "$(dirname "$0")" && pwd)
bin=$root/001_communtyupdater/src/bin/Debug/net48
url=${DEPOT_URL:-http://127.0.0.1:8047/app/tools/community/}

sed -i -e "/name=\"url\"/{n;s|<value>.*</value>|<value>$url</value>|}" \
       -e "/name=\"server\"/{n;s|<value>.*</value>|<value>127.0.0.1</value>|}" "$bin/communtyupdater.exe.config"

if ! curl -sf -o /dev/null "${url}xml"; then
  mono "$root/stubs/depot/bin/Debug/net48/depot.exe" "$url" "$root/stubs/depot/tools.txt" &
  depot=$!
  trap 'kill $depot' EXIT
  until curl -sf -o /dev/null "${url}xml"; do sleep 0.2; done
fi

export PATH="$root/stubs/explorer/path:$PATH" MONO_IOMAP=all
if [ -z "${DISPLAY:-}" ]; then
  Xvfb :88 -screen 0 1280x1024x24 -nolisten tcp >/dev/null 2>&1 &
  export DISPLAY=:88
fi

cd "$bin"
mono communtyupdater.exe "$@"
# Close in the updating dialog restarts the program in a new process: serve it until it ends too.
while pgrep -f "$bin/communtyupdater.exe" >/dev/null; do sleep 1; done
