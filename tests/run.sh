#!/usr/bin/env bash
# Builds the program and the tests, then runs the tests under Mono and Xvfb.
set -euo pipefail
cd "$(dirname "$0")/.."
gcc -shared -fPIC -o stubs/ptyshim.so stubs/ptyshim.c -ldl
dotnet build tests/NorleNix.Tests.vbproj -c Release -o tests/bin/out
runner=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)
export MONO_IOMAP=all LD_PRELOAD="$PWD/stubs/ptyshim.so"
set +e
xvfb-run -a -s "-screen 0 1280x1024x24" mono "$runner" tests/bin/out/NorleNix.Tests.dll -xml tests/bin/results.xml -noshadow -appdomains required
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
