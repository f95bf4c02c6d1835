#!/usr/bin/env bash
# Builds the program, its stand-ins and the tests, then runs every test under Xvfb. The tests
# start and stop their own instance of the web service stand-in, on a free port.
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build stubs/WebService/Host/StandInHost.vbproj -nologo -v q
dotnet build tests/DradeTro.Tests/DradeTro.Tests.vbproj -nologo -v q
cd tests/DradeTro.Tests/bin/Debug/net48
rm -f TestResult.xml
status=0
MONO_IOMAP=all xvfb-run -a -s "-screen 0 1280x1024x24" mono "${NUGET_PACKAGES:-$HOME/.nuget/packages}/nunit.consolerunner/3.16.3/tools/nunit3-console.exe" \
    DradeTro.Tests.dll --inprocess --result=TestResult.xml "$@" || status=$?
run=$(grep -o '<test-run [^>]*>' TestResult.xml)
echo "$(echo "$run" | sed 's/.* passed="\([0-9]*\)".*/\1/') passed, $(echo "$run" | sed 's/.* failed="\([0-9]*\)".*/\1/') failed"
exit $status
