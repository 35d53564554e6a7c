#!/usr/bin/env bash
# Builds both programs and their test projects, then runs all tests under Mono on an Xvfb display.
set -euo pipefail
cd "$(dirname "$0")/.."
export MONO_IOMAP=all
status=0
for t in SmartAgentsLite updateDatabase; do
  dotnet build "tests/$t.Tests/$t.Tests.vbproj" -nologo -v q
  out="tests/$t.Tests/bin/Debug/net48"
  (cd "$out" && xvfb-run -a -s "-screen 0 1280x1024x24" mono xunit.console.exe "$t.Tests.dll") || status=1
done
exit $status
