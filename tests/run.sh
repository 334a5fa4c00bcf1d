#!/usr/bin/env bash
# Builds the program and its tests, then runs the tests under Mono (in Xvfb when there is no
# display), with HOME set to a fresh folder so that Mono's registry starts empty.
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build tests/Alarm.Tests.vbproj
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe"
export HOME="$(mktemp -d)"
if [ -z "${DISPLAY:-}" ]; then
  # Xvfb names its display on fd 3 once it takes connections.
  Xvfb -displayfd 3 -screen 0 1280x1024x24 -nolisten tcp 3>"$HOME/display" &
  trap "kill $!" EXIT
  while [ ! -s "$HOME/display" ]; do sleep 0.1; done
  export DISPLAY=":$(cat "$HOME/display")"
fi
# -noshadow: a shadow copy would hide libkernel32.so from Mono.
timeout 1200 mono "$runner" tests/bin/Debug/net48/Alarm.Tests.dll -noshadow -parallel none | tee "$HOME/results.txt" || status=$?
grep -oE 'Total: [0-9]+, Errors: [0-9]+, Failed: [0-9]+' "$HOME/results.txt" |
  awk -F'[:,] *' '{ print $2 - $4 - $6 " passed, " $4 + $6 " failed" }'
exit "${status:-0}"
