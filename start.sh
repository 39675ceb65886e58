#!/bin/sh
# Builds the program and the stand-ins that it needs, starts the vendor's web stand-in
# (stubs/WebServer) and points the program at it through http_proxy, then starts the program as a
# user runs it, under Xvfb where there is no display.
set -e
cd "$(dirname "$0")"
dotnet build -nologo -v q src
dotnet build -nologo -v q stubs/WebServer
port=${WEB_PORT:-18080}
mono stubs/WebServer/bin/Debug/WebServer.exe "$port" stubs/WebServer/www > stubs/WebServer/bin/web.log 2>&1 &
web=$!
trap 'kill $web' EXIT
export http_proxy="http://127.0.0.1:$port/" LANG=he_IL.UTF-8 MONO_IOMAP=all
cd src/bin/Debug
if [ -n "$DISPLAY" ]; then mono PostPromoter.exe; else xvfb-run -a mono PostPromoter.exe; fi
