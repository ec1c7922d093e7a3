#!/usr/bin/env bash
# Builds the program, the stand-ins and the tests, then runs the tests under Mono and Xvfb.
set -uo pipefail
cd "$(dirname "$0")/.."
dotnet build tests/tests.vbproj -nologo -v q || exit 1
export PATH="$PWD/stubs:$PATH" MONO_IOMAP=all
cd out
# Mono's WinForms can die of a signal when the program touches controls from its worker threads;
# a run that ends so is run once more. A failed test is never run again.
for try in 1 2; do
  rm -f results.xml
  HOME="$(mktemp -d)" xvfb-run -a -s "-screen 0 1280x800x24" mono xunit.console.exe tests.dll -noappdomain -parallel none -xml results.xml
  rc=$?
  [ "$rc" -lt 128 ] && break
  echo "test run ended by signal $((rc - 128))"
done
# A run that the program ends (End) writes no results and fails.
[ -f results.xml ] || { echo "no test results"; exit 1; }
grep -o 'passed="[0-9]*" failed="[0-9]*"' results.xml | head -1 | sed -E 's/passed="([0-9]+)" failed="([0-9]+)"/\1 passed, \2 failed/'
exit $rc
