#!/usr/bin/env bash
# Builds the program, its stand-ins and the tests, then runs the tests under Mono in Xvfb.
# The last line reads "N passed, N failed"; the exit code is not 0 when a test fails.
set -uo pipefail
root="$(cd "$(dirname "$0")/.." && pwd)"
dotnet build "$root/tests/In2Net36.Tests/In2Net36.Tests.vbproj" -c Release -nologo -v q || exit 1
out="$root/tests/In2Net36.Tests/bin/Release/net48"
runner="$(ls "${NUGET_PACKAGES:-$HOME/.nuget/packages}"/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)"
log="$(mktemp)"
home="$(mktemp -d)"
# The runner can hang on exit while Mono tears down WinForms: once the summary is out, it gets a
# few seconds to end, then it is stopped. A run that hangs in a test is stopped after 40 minutes.
export PATH="$root/stubs/windows:$PATH" HOME="$home" MONO_BROWSER_ENGINE=webkit MONO_IOMAP=all
setsid xvfb-run -a -s "-screen 0 1280x1024x24" mono "$runner" "$out/In2Net36.Tests.dll" -noshadow -noappdomain -parallel none "$@" > "$log" 2>&1 &
pid=$!
tail -f --pid=$pid "$log" &
for ((t = 0; t < 2400; t++)); do
  kill -0 $pid 2>/dev/null || break
  if grep -qE 'Total: [0-9]+, Errors' "$log"; then
    for ((i = 0; i < 20; i++)); do kill -0 $pid 2>/dev/null || break; sleep 0.5; done
    break
  fi
  sleep 1
done
kill -- -$pid 2>/dev/null
wait $pid 2>/dev/null
sleep 1
summary="$(grep -E 'Total: [0-9]+, Errors: [0-9]+, Failed: [0-9]+' "$log" | tail -1)"
total=$(sed -E 's/.*Total: ([0-9]+).*/\1/' <<<"$summary")
errors=$(sed -E 's/.*Errors: ([0-9]+).*/\1/' <<<"$summary")
failed=$(sed -E 's/.*Failed: ([0-9]+).*/\1/' <<<"$summary")
skipped=$(sed -E 's/.*Skipped: ([0-9]+).*/\1/' <<<"$summary")
if [ -z "$summary" ]; then echo "0 passed, 1 failed"; exit 1; fi
echo "$((total - failed - skipped)) passed, $((failed + errors)) failed"
[ "$failed" = 0 ] && [ "$errors" = 0 ]
