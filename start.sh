#!/usr/bin/env bash
# Builds the browser and starts it under Mono in Xvfb, with the stand-in web engine and the
# stand-ins for the Windows programs on the PATH. Arguments go to xvfb-run's server (-s).
set -euo pipefail
root="$(cd "$(dirname "$0")" && pwd)"
dotnet build "$root/In2Net36/src/In2Net36.vbproj" -c Release -nologo -v q
cd "$root/In2Net36/src/bin/Release/net48"
PATH="$root/stubs/windows:$PATH" MONO_BROWSER_ENGINE=webkit MONO_IOMAP=all \
  exec xvfb-run -a -s "${1:--screen 0 1280x1024x24}" mono In2Net36.exe
