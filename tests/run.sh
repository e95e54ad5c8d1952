#!/bin/bash
# Builds BELREZA and its tests, starts the database, display and working folder (scripts/env.sh),
# runs the tests under Mono and prints "N passed, N failed".
REPO=$(cd "$(dirname "$0")/.." && pwd)
dotnet build "$REPO/tests/BELREZA.Tests/BELREZA.Tests.vbproj" -nologo -v q -clp:ErrorsOnly || exit 1
. "$REPO/scripts/env.sh"
RUNNER=$(ls -d ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net472)
export XUNIT="$RUNNER/xunit.console.exe"
export TESTS="$REPO/tests/BELREZA.Tests/bin/Debug/net48/BELREZA.Tests.exe"
rm -f "$WORK/results.xml"
cd "$WORK" && mono "$XUNIT" "$TESTS" -noshadow -appdomains denied -parallel none -xml "$WORK/results.xml" "$@"
python3 - "$WORK/results.xml" <<'PY'
import sys, xml.etree.ElementTree as ET
try:
    a = ET.parse(sys.argv[1]).getroot().find('assembly')
    p, f = int(a.get('passed')), int(a.get('failed')) + int(a.get('errors', 0))
except Exception:
    p, f = 0, 1
print(f'{p} passed, {f} failed')
sys.exit(1 if f or not p else 0)
PY
