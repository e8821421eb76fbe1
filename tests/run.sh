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
# Waits for the display's socket: a busy machine may take more than a second to open it.
for _ in $(seq 50); do [ -e /tmp/.X11-unix/X$d ] && break; sleep 0.2; done
sleep 0.5
packages=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')
log=$(mktemp)
set +e
# The sound card's stand-in (stubs/alsa): without a PCM device Mono's SoundPlayer never returns.
export ALSA_CONFIG_PATH=/usr/share/alsa/alsa.conf:$PWD/stubs/alsa/asound.conf
xunit() {
    DISPLAY=:$d timeout -k 10 900 mono "$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" \
        tests/bin/Debug/net48/MathMagicSchool.Tests.dll -noshadow "$@" 2>&1 | grep -v '^ALSA lib' | tee -a "$log"
    return "${PIPESTATUS[0]}"
}
xunit
status=$?
# The bacchetta trial again at 120 DPI (Xft.dpi, which libgdiplus reads), where it scales its shelves.
xres=$(mktemp)
echo 'Xft.dpi: 120' >"$xres"
XENVIRONMENT=$xres xunit -method '*ClassificazioneTests*'
status2=$?
[ "$status" = 0 ] && status=$status2
set -e
if [ "$status" = 124 ]; then
    echo "tests timed out after 900 s: a form waits on a sound that never ends (ALSA_CONFIG_PATH, stubs/alsa)"
    exit 1
fi
read -r total errors failed < <(sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\).*/\1 \2 \3/p' "$log" |
    awk '{ t += $1; e += $2; f += $3 } END { print t + 0, e + 0, f + 0 }')
echo "$((total - errors - failed)) passed, $((errors + failed)) failed"
exit "$status"
