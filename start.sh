#!/usr/bin/env bash
# Builds and starts Deskgo under Mono with the stand-ins in stubs/. It uses $DISPLAY, or a
# virtual display of its own (xvfb-run) when there is none.
set -euo pipefail
here=$(cd "$(dirname "$0")" && pwd)
dotnet build "$here/src/Deskgo30.vbproj" -nologo -v quiet >/dev/null
# A first run saves into the Desktop folder.
mkdir -p "$HOME/Desktop"
export MONO_IOMAP=all PATH="$here/stubs:$PATH"
if [ -n "${DISPLAY:-}" ]; then
  mono "$here/src/bin/Debug/net48/Deskgo30.exe"
else
  xvfb-run -a mono "$here/src/bin/Debug/net48/Deskgo30.exe"
fi
