#!/usr/bin/env bash
# Builds the program and its tests, runs the tests under Mono on a virtual display (Xvfb) and
# prints the counts as 'N passed, N failed'. Fails when the build or a test fails.
set -u
cd "$(dirname "$0")/.."
dotnet build tests/NorveTec.Tests.vbproj -nologo -v quiet || exit 1
runner=${NUGET_PACKAGES:-$HOME/.nuget/packages}/nunit.consolerunner/3.16.3/tools/nunit3-console.exe
result=tests/bin/TestResult.xml
rm -f "$result"
MONO_IOMAP=all xvfb-run -a -s "-screen 0 1280x1024x24" \
    mono "$runner" tests/bin/Debug/net48/NorveTec.Tests.dll --noheader --result="$result"
code=$?
[ -f "$result" ] || { echo "0 passed, 1 failed"; exit 1; }
run=$(grep -o '<test-run [^>]*>' "$result")
echo "$(sed 's/.* passed="\([0-9]*\)".*/\1/' <<<"$run") passed, $(sed 's/.* failed="\([0-9]*\)".*/\1/' <<<"$run") failed"
exit $code
