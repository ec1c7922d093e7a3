#!/usr/bin/env bash
# Builds the program, the stand-ins and the tests, then runs the tests under Mono and Xvfb.
set -uo pipefail
cd "$(dirname "$0")/.."
dotnet build tests/tests.vbproj -nologo -v q || exit 1
export PATH="$PWD/stubs:$PATH" MONO_IOMAP=all HOME="$(mktemp -d)"
cd out
xvfb-run -a -s "-screen 0 1280x800x24" mono xunit.console.exe tests.dll -noappdomain -parallel none -xml results.xml
rc=$?
grep -o 'total="[0-9]*" passed="[0-9]*" failed="[0-9]*"' results.xml | head -1 | sed -E 's/.*passed="([0-9]+)" failed="([0-9]+)"/\1 passed, \2 failed/'
exit $rc
