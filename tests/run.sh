#!/usr/bin/env bash
# Builds the host workaround, the program and its tests, then runs the tests under mono.
# Needs a display: xvfb-run -a bash tests/run.sh
set -euo pipefail
cd "$(dirname "$0")/.."
root=$(pwd)
gcc -shared -fPIC -o stubs/fontfix.so stubs/fontfix.c -ldl -l:libfontconfig.so.1 -l:libpangoft2-1.0.so.0
dotnet build tests
cd tests/bin/Debug/net48
MONO_IOMAP=all LD_PRELOAD="$root/stubs/fontfix.so" mono xunit.console.exe GTADWModCustomSettingsEditor.Tests.dll -parallel none | tee xunit.log
# The runner's summary again, as a plain closing line.
awk '/Total:/ { for (i = 1; i < NF; i++) n[$i] = $(i + 1) + 0
  print n["Total:"] - n["Failed:"] - n["Errors:"] - n["Skipped:"] " passed, " n["Failed:"] + n["Errors:"] " failed" }' xunit.log
