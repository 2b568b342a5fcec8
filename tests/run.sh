#!/usr/bin/env bash
# Builds the program and its tests, runs the tests under mono on an X display, and ends with
# the line "N passed, N failed".
set -u
cd "$(dirname "$0")/.."
dotnet build tests/RBeam2.Tests.vbproj -nologo -v q || { echo "0 passed, 1 failed"; exit 1; }
runner=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe)
out=tests/bin/Debug/net48
rm -f "$out/results.xml"
export LANG=ja_JP.UTF-8 MONO_IOMAP=all
# The tests keep their settings apart from the user's.
export XDG_CONFIG_HOME=$(mktemp -d)
xvfb-run -a -s "-screen 0 1024x768x24" mono "$runner" "$out/RBeam2.Tests.dll" -parallel none -noshadow -xml "$out/results.xml"
if [ ! -f "$out/results.xml" ]; then echo "0 passed, 1 failed"; exit 1; fi
python3 - "$out/results.xml" <<'PY'
import sys, xml.etree.ElementTree as ET
a = ET.parse(sys.argv[1]).getroot().find('assembly')
total, failed, skipped = int(a.get('total')), int(a.get('failed')) + int(a.get('errors')), int(a.get('skipped'))
print(f"{total - failed - skipped} passed, {failed} failed" + (f", {skipped} skipped" if skipped else ""))
sys.exit(1 if failed or total == 0 else 0)
PY
