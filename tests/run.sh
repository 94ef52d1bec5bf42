#!/usr/bin/env bash
# Builds the program and its tests, then runs the tests under Mono on a display of their own.
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build tests/Deskgo30.Tests.vbproj -nologo -v quiet
runner="$(dotnet nuget locals global-packages --list | sed 's/^global-packages: //')/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe"
work=$(mktemp -d)
# A virtual display of the tests' own: Xvfb writes its number once it takes connections.
Xvfb -displayfd 3 -screen 0 1024x768x24 -nolisten tcp 3>"$work/display" 2>/dev/null &
xvfb=$!
trap 'kill $xvfb; rm -rf "$work"' EXIT
until [ -s "$work/display" ]; do kill -0 $xvfb; sleep 0.1; done
export DISPLAY=":$(cat "$work/display")" MONO_IOMAP=all XDG_DATA_HOME="$work" XDG_CONFIG_HOME="$work"
run() {
  mono "$runner" tests/bin/Debug/net48/Deskgo30.Tests.dll -parallel none -noshadow | tee "$work/out"
}
status=0
run || status=$?
# The program writes its controls from worker threads, and libgdiplus is not thread-safe: now and
# then Mono aborts in native code (134, or 139 on a segmentation fault). Such a run goes once more.
if [ $status -eq 134 ] || [ $status -eq 139 ]; then
  echo "mono aborted in native code; running the tests once more"
  status=0
  run || status=$?
fi
# The runner's summary, as a plain closing line.
sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3 \4/p' "$work/out" |
  while read -r total errors failed skipped; do
    echo "tests: $((total - errors - failed - skipped)) passed, $((errors + failed)) failed, $skipped skipped"
  done
exit $status
