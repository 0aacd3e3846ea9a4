#!/bin/bash
# Builds the program and its tests, then runs the tests under Mono on a virtual display.
# A test that opens a modal box hangs; each run is bounded so it fails instead.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build tests/ActuatorSizing.Tests.vbproj -nologo -v q
rm -f tests/bin/Debug/Database/*.mdb
cd tests/bin/Debug
set +e
MONO_IOMAP=all timeout ${TEST_TIMEOUT:-900} xvfb-run -a -s "-screen 0 1280x1024x24" mono xunit.console.exe ActuatorSizing.Tests.dll -noappdomain -parallel none > ../../../tests.log 2>&1
rc=$?
# Mono reports each X11 error of the virtual display with a stack trace; those blocks stay in
# tests.log only.
awk '/X11 Error encountered:/ {skip = 1; next} skip && /^  [^ ]/ {next} {skip = 0; print}' ../../../tests.log
# xunit's summary as the plain closing line: N passed, N failed
sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3 \4/p' ../../../tests.log |
  while read -r t e f s; do echo "$((t - e - f - s)) passed, $((e + f)) failed, $s skipped"; done
exit $rc
