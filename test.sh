#!/usr/bin/env bash
# Builds every project and runs the tests under Mono and Xvfb; the last line is "N passed, N failed".
set -o pipefail
cd "$(dirname "$0")"
dotnet build Warehouse.sln -nologo -v q || exit 1
runner="$(find "${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48" -name xunit.console.exe | head -1)"
export MONO_IOMAP=all
timeout 2700 xvfb-run -a -s "-screen 0 1280x1024x24" mono "$runner" bin/Tests.dll -noshadow -parallel none -xml bin/TestResults.xml "$@" | tee bin/TestOutput.txt
rc=$?
python3 - <<'PY'
import xml.etree.ElementTree as ET
try:
    a = ET.parse("bin/TestResults.xml").getroot().find("assembly")
    print(f"{int(a.get('passed'))} passed, {int(a.get('failed')) + int(a.get('errors', 0))} failed")
except Exception as e:
    print("0 passed, 1 failed")
PY
exit $rc
