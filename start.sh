#!/bin/sh
# Builds the program and starts it as a user runs it, under Xvfb where there is no display.
set -e
cd "$(dirname "$0")/src"
dotnet build -nologo -v q
cd bin/Debug
export LANG=he_IL.UTF-8 MONO_IOMAP=all
if [ -n "$DISPLAY" ]; then exec mono PostPromoter.exe; else exec xvfb-run -a mono PostPromoter.exe; fi
