#!/usr/bin/env bash
# Builds every part and runs every test under Mono on a private Xvfb display; exits non-zero on a failure.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build LimeEdit.slnx
Xvfb :77 -screen 0 1280x1024x24 >/dev/null 2>&1 &
xvfb=$!
trap 'kill $xvfb' EXIT
sleep 1
runner=$(ls -d ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48)/xunit.console.exe
cd bin/tests
export DISPLAY=:77 MONO_IOMAP=all
for tests in InkEdit.Tests.dll LimeEdit.Tests.dll; do
    mono "$runner" "$tests" -noshadow
done
