#!/usr/bin/env bash
# Builds the program and the tests, then runs the tests under Mono and Xvfb.
set -euo pipefail
cd "$(dirname "$0")/.."
gcc -shared -fPIC -o stubs/ptyshim.so stubs/ptyshim.c -ldl
dotnet build tests/NorleNix.Tests.vbproj -c Release -o tests/bin/out
runner=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)
export MONO_IOMAP=all LD_PRELOAD="$PWD/stubs/ptyshim.so"
# Its own Xvfb on a free display, waited for until it listens (xvfb-run's ready signal once let the tests start without a display).
n=99
while [ -e /tmp/.X$n-lock ] || grep -q "X11-unix/X$n\$" /proc/net/unix; do n=$((n + 1)); done
Xvfb :$n -screen 0 1280x1024x24 -nolisten tcp > /dev/null 2>&1 &
xvfb=$!
trap 'kill $xvfb' EXIT
for k in $(seq 100); do [ -S /tmp/.X11-unix/X$n ] && break; sleep 0.1; done
set +e
DISPLAY=:$n mono "$runner" tests/bin/out/NorleNix.Tests.dll -xml tests/bin/results.xml -noshadow -appdomains required
rc=$?
set -e
python3 - tests/bin/results.xml <<'PY'
import sys, xml.etree.ElementTree as ET
t = p = f = 0
for a in ET.parse(sys.argv[1]).getroot().iter('assembly'):
    p += int(a.get('passed')); f += int(a.get('failed')) + int(a.get('errors', 0))
print(f"{p} passed, {f} failed")
PY
exit $rc
