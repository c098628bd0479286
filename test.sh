#!/usr/bin/env bash
# Builds everything and runs all tests under Mono; prints "N passed, N failed" at the end.
set -u
cd "$(dirname "$0")"
if ! command -v mono >/dev/null || ! command -v Xvfb >/dev/null; then
  apt-get update -qq && DEBIAN_FRONTEND=noninteractive apt-get install -y -qq mono-devel xvfb xauth >/dev/null
fi
dotnet build SmartINCardFileIntegration.slnx -c Debug -v q -nologo || exit 1
runner=$(ls ~/.nuget/packages/nunit.consolerunner/3.16.3/tools/nunit3-console.exe)
# Own Xvfb, with no authorization file: it tells its free display number once it takes connections.
Xvfb -displayfd 3 -nolisten tcp -screen 0 1280x1024x24 3>/tmp/xvfb-$$.num 2>/tmp/xvfb-$$.log &
xvfb=$!
trap 'kill $xvfb 2>/dev/null; rm -f /tmp/xvfb-$$.*' EXIT
for _ in $(seq 300); do [ -s /tmp/xvfb-$$.num ] && break; kill -0 $xvfb 2>/dev/null || break; sleep 0.1; done
[ -s /tmp/xvfb-$$.num ] || { echo "Xvfb did not start:"; cat /tmp/xvfb-$$.log; echo "0 passed, 1 failed"; exit 1; }
DISPLAY=:$(cat /tmp/xvfb-$$.num) XAUTHORITY=/dev/null MONO_IOMAP=all mono "$runner" \
  tests/bin/Debug/net48/SmartINCardFileIntegration.Tests.dll --noresult --inprocess "$@" | tee /tmp/nunit-$$.txt
line=$(grep -m1 "Test Count:" /tmp/nunit-$$.txt)
passed=$(sed -n 's/.*Passed: \([0-9]*\).*/\1/p' <<<"$line")
failed=$(sed -n 's/.*Failed: \([0-9]*\).*/\1/p' <<<"$line")
rm -f /tmp/nunit-$$.txt
echo "${passed:-0} passed, ${failed:-1} failed"
[ -n "$line" ] && [ "${failed:-1}" = 0 ]
