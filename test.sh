#!/usr/bin/env bash
# Builds everything and runs all tests under Mono; prints "N passed, N failed" at the end.
set -u
cd "$(dirname "$0")"
if ! command -v mono >/dev/null || ! command -v xvfb-run >/dev/null; then
  apt-get update -qq && DEBIAN_FRONTEND=noninteractive apt-get install -y -qq mono-devel xvfb xauth >/dev/null
fi
dotnet build SmartINCardFileIntegration.slnx -c Debug -v q -nologo || exit 1
runner=$(ls ~/.nuget/packages/nunit.consolerunner/3.16.3/tools/nunit3-console.exe)
MONO_IOMAP=all xvfb-run -a mono "$runner" tests/bin/Debug/net48/SmartINCardFileIntegration.Tests.dll \
  --noresult --inprocess "$@" | tee /tmp/nunit-$$.txt
line=$(grep -m1 "Test Count:" /tmp/nunit-$$.txt)
passed=$(sed -n 's/.*Passed: \([0-9]*\).*/\1/p' <<<"$line")
failed=$(sed -n 's/.*Failed: \([0-9]*\).*/\1/p' <<<"$line")
rm -f /tmp/nunit-$$.txt
echo "${passed:-0} passed, ${failed:-1} failed"
[ -n "$line" ] && [ "${failed:-1}" = 0 ]
