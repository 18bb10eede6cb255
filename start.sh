#!/usr/bin/env bash
# Builds the program and its stand-ins, starts the stand-ins on 127.0.0.1 and then the program
# (under Xvfb when there is no display). Data stays in ./data: the database, the quote
# service's price files (data/prices) and the email service's messages (data/mail).
set -euo pipefail
cd "$(dirname "$0")"
dotnet build src/SystemFibonacci.vbproj -nologo -v q
dotnet build stubs/SqlServer/SqlServer.vbproj -nologo -v q
dotnet build stubs/WebServices/WebServices.vbproj -nologo -v q
mkdir -p data/prices data/mail
mono stubs/SqlServer/bin/Debug/net48/SqlServer.exe 14330 data/sfb.db src/Schema.sql &
mono stubs/WebServices/bin/Debug/net48/WebServices.exe 14380 data/prices data/mail &
trap 'kill $(jobs -p) 2>/dev/null' EXIT
sleep 2
export MONO_IOMAP=all
if [ -n "${DISPLAY:-}" ]; then
    mono src/bin/Debug/net48/SystemFibonacci.exe
else
    xvfb-run -a -s "-screen 0 1280x800x24" mono src/bin/Debug/net48/SystemFibonacci.exe
fi
