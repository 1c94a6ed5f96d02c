#!/usr/bin/env bash
# Sets up (setup.sh), then runs the tests on a virtual display.
set -euo pipefail
cd "$(dirname "$0")/.."
bash scripts/setup.sh

packages=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: *//')
cd tests/bin/Debug/net48
set +e
MONO_IOMAP=all xvfb-run -a -s "-screen 0 1920x1200x24" \
  mono "$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" samp1.Tests.exe | tee xunit.log
status=${PIPESTATUS[0]}
set -e
awk '/Total: /{sub(/.*Total: /, ""); gsub(/[^0-9]+/, " "); split($0, n, " ")
  print "tests: " n[1] - n[2] - n[3] - n[4] " passed, " n[2] + n[3] " failed"}' xunit.log
exit "$status"
