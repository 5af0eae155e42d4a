#!/usr/bin/env bash
# Builds the program, its stand-ins and the tests, and runs the tests under Xvfb with a HOME and a
# registry of their own. Ends with a line "N passed, N failed" and the test run's exit code.
set -u
root=$(cd "$(dirname "$0")/.." && pwd)
dotnet build "$root/tests/TweakGUI.Tests" -v q -nologo || exit 1
state=$(mktemp -d)
source "$root/stubs/standins.sh" "$state/standins" || exit 1
mkdir -p "$state/home"
xvfb-run -a -s "-screen 0 1024x768x24" dotnet test "$root/tests/TweakGUI.Tests" --no-build \
  -e HOME="$state/home" -e MONO_IOMAP=all -e MONO_REGISTRY_PATH="$MONO_REGISTRY_PATH" \
  -e SystemRoot="$SystemRoot" -e LD_LIBRARY_PATH="$LD_LIBRARY_PATH" \
  -e USER32_WINDOWS="$USER32_WINDOWS" -e USER32_MESSAGES="$USER32_MESSAGES" \
  -e INSTALLCHECK_LOG="$INSTALLCHECK_LOG" 2>&1 | tee "$state/test.log"
rc=${PIPESTATUS[0]}
awk '/Failed: .*Passed: / { gsub(",", ""); for (i = 1; i < NF; i++) { if ($i == "Failed:") f = $(i+1); if ($i == "Passed:") p = $(i+1) } }
     END { print (p + 0) " passed, " (f + 0) " failed" }' "$state/test.log"
exit $rc
