#!/usr/bin/env bash
# Builds and starts Deskgo under Mono with the stand-ins in stubs/: the music site's stand-in runs
# as the HTTP proxy while the program runs. It uses $DISPLAY, or a virtual display of its own
# (xvfb-run) when there is none.
set -euo pipefail
here=$(cd "$(dirname "$0")" && pwd)
port=${GOEAR_PORT:-8081}
dotnet build "$here/src/Deskgo30.vbproj" -nologo -v quiet >/dev/null
dotnet build "$here/stubs/goear/goear.vbproj" -nologo -v quiet >/dev/null
mono "$here/stubs/goear/bin/Debug/net48/goear.exe" "$port" &
server=$!
trap 'kill $server' EXIT
# A first run saves into the Desktop folder.
mkdir -p "$HOME/Desktop"
export MONO_IOMAP=all PATH="$here/stubs:$PATH" http_proxy="http://127.0.0.1:$port"
if [ -n "${DISPLAY:-}" ]; then
  mono "$here/src/bin/Debug/net48/Deskgo30.exe"
else
  xvfb-run -a mono "$here/src/bin/Debug/net48/Deskgo30.exe"
fi
