#!/usr/bin/env bash
# Builds every part (nsAdjust5, nsAdjust6, AxVSFlex6DAO, the stand-ins) and runs all tests under
# Mono, inside Xvfb when there is no display. Usage: ./build.sh
set -e
cd "$(dirname "$0")"
# One X server for the whole run, kept from resetting when one test process ends and the next connects.
if [ -z "$DISPLAY" ]; then exec xvfb-run -a -s -noreset "$0" "$@"; fi
dotnet build nsAdjust.slnx -nologo -v:q
export MONO_IOMAP=all
runner=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)
passed=0 failed=0
for tests in tests/bin/*.Tests/*.Tests.dll; do
  # Each test assembly in a process of its own: the programs' tests share one window.
  mono "$runner" "$tests" -noappdomain | tee /tmp/xunit.$$.log || true
  total=$(sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\).*/\1 \2 \3/p' /tmp/xunit.$$.log)
  [ -n "$total" ] || total="0 1 0"
  set -- $total
  passed=$((passed + $1 - $3)) failed=$((failed + $2 + $3))
done
rm -f /tmp/xunit.$$.log
echo "$passed passed, $failed failed"
[ "$failed" -eq 0 ]
