#!/bin/sh
# Builds the program and its tests, then runs every test under Xvfb (the README's test command).
set -e
"$(dirname "$0")/../stubs/setup.sh"
cd "$(dirname "$0")/PostPromoter.Tests"
dotnet build -nologo -v q
cd bin/Debug
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
# -noreset: child processes of the tests connect to the display and leave; Xvfb would otherwise reset
# when the last one leaves, and a window opened meanwhile fails with "Could not open display".
LANG=he_IL.UTF-8 MONO_IOMAP=all xvfb-run -a -s "-screen 0 1280x1024x24 -noreset" mono "$runner" PostPromoter.Tests.exe -parallel none
