#!/usr/bin/env bash
# Builds the program and its tests, runs the tests under Mono and prints "N passed, N failed".
set -u
cd "$(dirname "$0")/.."
if [ -z "${DISPLAY:-}" ]; then
    Xvfb :98 -screen 0 1280x1024x24 >/dev/null 2>&1 &
    XVFB=$!
    trap 'kill $XVFB 2>/dev/null' EXIT
    export DISPLAY=:98
    sleep 2
fi
dotnet build tests/EasyQuadaTo.Tests/EasyQuadaTo.Tests.vbproj -nologo -v q || { echo "0 passed, 1 failed"; exit 1; }
# The stand-ins of the serial line and of the unit (stubs/start-unit.sh); the tests start them
# on UNIT_PORT (default /dev/ttyUSB0).
mkdir -p stubs/pty/bin && gcc -shared -fPIC -o stubs/pty/bin/libptyserial.so stubs/pty/ptyserial.c -ldl || { echo "0 passed, 1 failed"; exit 1; }
dotnet build stubs/Unit/Unit.vbproj -nologo -v q || { echo "0 passed, 1 failed"; exit 1; }
RUNNER=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)
RESULT=$(mktemp)
LD_PRELOAD=$PWD/stubs/pty/bin/libptyserial.so mono "$RUNNER" tests/EasyQuadaTo.Tests/bin/Debug/net48/EasyQuadaTo.Tests.dll -parallel none -noshadow -xml "$RESULT"
PASSED=$(grep -o '<assembly [^>]*' "$RESULT" | grep -o ' passed="[0-9]*"' | grep -o '[0-9]*')
FAILED=$(grep -o '<assembly [^>]*' "$RESULT" | grep -o ' failed="[0-9]*"' | grep -o '[0-9]*')
ERRORS=$(grep -o '<assembly [^>]*' "$RESULT" | grep -o ' errors="[0-9]*"' | grep -o '[0-9]*')
FAILED=$(( ${FAILED:-1} + ${ERRORS:-0} ))
echo "${PASSED:-0} passed, $FAILED failed"
[ "$FAILED" -eq 0 ] && [ "${PASSED:-0}" -gt 0 ]
