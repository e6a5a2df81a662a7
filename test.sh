#!/bin/bash
# Builds every part, the stand-ins and the tests, then runs every test assembly under Mono.
# Last line: "N passed, N failed". Exits non-zero when a build or a test fails.
cd "$(dirname "$0")"
ROOT=$PWD
export MONO_IOMAP=all
export DOTNET_CLI_TELEMETRY_OPTOUT=1 DOTNET_NOLOGO=1

fail() { echo "$1"; echo "0 passed, 1 failed"; exit 1; }

for mk in stubs/*/Makefile; do
  [ -f "$mk" ] || continue
  make -s -C "$(dirname "$mk")" || fail "stand-in build failed: $mk"
done
dotnet build All.slnx -nologo -v q || fail "build failed"

if [ -z "${DISPLAY:-}" ]; then
  export DISPLAY=:97
  Xvfb $DISPLAY -screen 0 1280x1024x24 -nolisten tcp >/dev/null 2>&1 &
  XVFB_PID=$!
  trap 'kill $XVFB_PID 2>/dev/null' EXIT
  sleep 1
fi

# The tests' user settings (Mono keeps them under $XDG_DATA_HOME) start afresh each run, so a value
# a test saved never carries over into the next run.
export XDG_DATA_HOME=$(mktemp -d)
RUNNER=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)
PASSED=0; FAILED=0; STATUS=0
for dll in */tests/bin/Debug/net48/*.Tests.dll; do
  xml=$(mktemp)
  # As in start.sh: QuavoRix's web requests to hosts it names outside this machine (the location
  # lookup) go to a closed local port and fail there; the stand-ins on 127.0.0.1 are reached directly.
  case "$dll" in QuavoRix/*) PROXY="http_proxy=http://127.0.0.1:9 no_proxy=127.0.0.1,localhost" ;; *) PROXY= ;; esac
  # Mono now and then hangs on exit after the runner has written its results: the results count.
  ( cd "$(dirname "$dll")" && env $PROXY timeout -k 10 1200 mono "$RUNNER" "$(basename "$dll")" -xml "$xml" )
  rc=$?; [ $rc -eq 0 ] || [ $rc -eq 124 -a -s "$xml" ] || STATUS=1
  read -r p f < <(python3 - "$xml" <<'PY'
import sys, xml.etree.ElementTree as ET
try:
    a = ET.parse(sys.argv[1]).getroot().find('assembly')
    print(int(a.get('passed', 0)), int(a.get('failed', 0)) + int(a.get('errors', 0)))
except Exception:
    print(0, 1)
PY
)
  rm -f "$xml"
  PASSED=$((PASSED + p)); FAILED=$((FAILED + f))
done
[ "$FAILED" -eq 0 ] || STATUS=1
rm -rf "$XDG_DATA_HOME"
echo "$PASSED passed, $FAILED failed"
exit $STATUS
