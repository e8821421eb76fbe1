#!/usr/bin/env bash
# Builds the program and its tests, then runs the tests with Mono on a private Xvfb display.
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build tests/MathMagicSchool.Tests.vbproj -nologo -v q
d=97
while [ -e /tmp/.X$d-lock ]; do d=$((d + 1)); done
Xvfb :$d -screen 0 1280x1024x24 -nolisten tcp >/dev/null 2>&1 &
xvfb=$!
trap 'kill $xvfb' EXIT
sleep 1
packages=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')
log=$(mktemp)
set +e
DISPLAY=:$d mono "$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" \
    tests/bin/Debug/net48/MathMagicSchool.Tests.dll -noshadow 2>&1 | grep -v '^ALSA lib' | tee "$log"
status=${PIPESTATUS[0]}
set -e
read -r total errors failed < <(sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\).*/\1 \2 \3/p' "$log")
echo "$((total - errors - failed)) passed, $((errors + failed)) failed"
exit "$status"
