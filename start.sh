#!/usr/bin/env bash
# Builds, starts the stand-in servers from stubs/ on 127.0.0.1 in the background, runs the program
# under Mono (under xvfb-run when there is no display) and stops the servers when it exits.
set -u
cd "$(dirname "$0")"
dotnet build SmartINCardFileIntegration.slnx -v q -nologo || exit 1
out=bin/Debug/net48
mono stubs/SmartServer/$out/SmartServer.exe 8000 &
smart=$!
mono stubs/INCardServer/$out/INCardServer.exe 8100 &
incard=$!
trap 'kill $smart $incard 2>/dev/null' EXIT
run=(mono src/$out/SmartINCardFileIntegration.exe)
[ -n "${DISPLAY:-}" ] || run=(xvfb-run -a "${run[@]}")
MONO_IOMAP=all "${run[@]}"
