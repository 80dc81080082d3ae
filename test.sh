#!/usr/bin/env bash
# Builds every project of the solution and runs all tests with xunit's console runner under Mono,
# in a virtual X display (Xvfb) where there is no display.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build VBDotNetDemo.sln -nologo -v q
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net452/xunit.console.exe"
display=()
[ -n "${DISPLAY:-}" ] || display=(xvfb-run -a -s "-screen 0 1280x1024x24")
results="$(mktemp)"
status=0
"${display[@]}" mono "$runner" tests/CSharpTests/bin/Debug/CSharpTests.dll tests/VBTests/bin/Debug/VBTests.dll \
    -parallel none -xml "$results" || status=$?
python3 - "$results" <<'PY'
import sys, xml.etree.ElementTree as ET
runs = ET.parse(sys.argv[1]).getroot().findall('assembly')
count = lambda key: sum(int(a.get(key, 0)) for a in runs)
print("Tests: %d passed, %d failed, %d skipped" % (count('passed'), count('failed') + count('errors'), count('skipped')))
PY
exit $status
