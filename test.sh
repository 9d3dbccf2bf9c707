#!/usr/bin/env bash
# Builds the whole suite and runs every test under Mono and Xvfb, one test project at a time (they
# share the display, and some answer dialogs with keys); the last line sums them up.
cd "$(dirname "$0")"
export MONO_IOMAP=all VSTEST_CONNECTION_TIMEOUT=120
dotnet build Suite.slnx -nologo -v q || { echo "0 passed, 1 failed"; exit 1; }
xvfb-run -a -s "-screen 0 1280x1024x24" dotnet test Suite.slnx --no-build -nologo -m:1 2>&1 | tee /tmp/suite-test.log
status=${PIPESTATUS[0]}
passed=$(grep -oE "Passed: +[0-9]+" /tmp/suite-test.log | awk '{s+=$2} END {print s+0}')
failed=$(grep -oE "Failed: +[0-9]+" /tmp/suite-test.log | awk '{s+=$2} END {print s+0}')
[ "$status" -ne 0 ] && [ "$failed" -eq 0 ] && failed=1
echo "$passed passed, $failed failed"
[ "$failed" -eq 0 ]
