#!/usr/bin/env bash
# Builds the program and the web service stand-in, starts the stand-in in the background, waits
# until it answers, then starts the program. The stand-in stops when the program ends.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build src/DradeTro.vbproj -nologo -v q
dotnet build stubs/WebService/Host/StandInHost.vbproj -nologo -v q
mono stubs/WebService/Host/bin/Debug/net48/StandInHost.exe --port 63374 &
host=$!
trap 'kill $host' EXIT
until curl -sf -o /dev/null 'http://127.0.0.1:63374/WebService_Pagination.asmx?WSDL'; do sleep 0.5; done
cd src/bin/Debug/net48
MONO_IOMAP=all mono DradeTro.exe
