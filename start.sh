#!/bin/sh
# Builds the program and the stand-ins that it needs, starts the vendor's web stand-in
# (stubs/WebServer), reached through http_proxy, and the SMTP stand-in (stubs/SmtpServer), reached
# as smtp.gmail.com, then starts the program as a user runs it, under Xvfb where there is no display.
set -e
cd "$(dirname "$0")"
for project in src stubs/WebServer stubs/SmtpServer; do dotnet build -nologo -v q "$project"; done
stubs/setup.sh
port=${WEB_PORT:-18080}
mono stubs/WebServer/bin/Debug/WebServer.exe "$port" stubs/WebServer/www > stubs/WebServer/bin/web.log 2>&1 &
web=$!
mono stubs/SmtpServer/bin/Debug/SmtpServer.exe 587 stubs/SmtpServer/bin/mail > stubs/SmtpServer/bin/smtp.log 2>&1 &
smtp=$!
trap 'kill $web $smtp' EXIT
export http_proxy="http://127.0.0.1:$port/" LANG=he_IL.UTF-8 MONO_IOMAP=all
cd src/bin/Debug
if [ -n "$DISPLAY" ]; then mono PostPromoter.exe; else xvfb-run -a mono PostPromoter.exe; fi
