#!/usr/bin/env bash
# Builds everything, then runs both programs' tests under Mono (MONO_IOMAP=all) on a throw-away
# Xvfb display, with the registry in a throw-away HOME. Ends with "N passed, N failed".
set -uo pipefail
root=$(cd "$(dirname "$0")" && pwd)
dotnet build "$root/tools.sln" -nologo -v quiet || exit 1
packages=$(dotnet nuget locals global-packages --list | sed 's/^global-packages: //')
runner=${packages%/}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe

export HOME=$(mktemp -d) MONO_IOMAP=all
# Xvfb picks a free display and writes its number once it is ready. Without -noreset it resets when
# its last client leaves, and a test that connects during that reset finds no display.
Xvfb -noreset -displayfd 3 -screen 0 1280x1024x24 -nolisten tcp 3>"$HOME/display" 2>/dev/null &
xvfb=$!
# Waiting for Xvfb to end keeps it from removing the socket of a next run's Xvfb on the same display.
trap 'kill $xvfb; wait $xvfb' EXIT
while [ ! -s "$HOME/display" ]; do sleep 0.1; done
export DISPLAY=:$(cat "$HOME/display")
# Now and then Mono hangs after the last test, unloading the tests' AppDomain. A run cut off that
# way is run once more; a run with failing tests is not.
for attempt in 1 2; do
  timeout -k 10 180 mono "$runner" \
    "$root/001_communtyupdater/tests/bin/Debug/net48/communtyupdater.Tests.dll" \
    "$root/002_editsettings/tests/bin/Debug/net48/editsettings.Tests.dll" \
    -parallel none -noshadow -xml "$HOME/results.xml"
  status=$?
  [ $status -ne 124 ] && [ $status -ne 137 ] && break
  echo "The test run hung and was cut off; it runs once more, with an empty registry."
  rm -rf "$HOME/.mono"
done
if [ -f "$HOME/results.xml" ]; then
  passed=$(grep -o 'result="Pass"' "$HOME/results.xml" | wc -l)
  failed=$(grep -o 'result="Fail"' "$HOME/results.xml" | wc -l)
  echo "$passed passed, $failed failed"
fi
exit $status
