#!/usr/bin/env bash
# Builds every project and runs the tests under Mono and Xvfb, one test class at a time on a freshly
# loaded database (the parts' tests share its seed data); the last line is "N passed, N failed".
# It fails when the build fails, a test fails or no test ran.
set -o pipefail
cd "$(dirname "$0")"
dotnet build Warehouse.sln -nologo -v q || exit 1
runner="$(find "${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48" -name xunit.console.exe | head -1)"
export MONO_IOMAP=all
rm -f bin/TestResults-*.xml bin/TestOutput.txt
export CLASSES="$(grep -rhoP '^Public Class \K\w+Tests\b' tests | sort -u)"
# Mono can crash while it unloads the test domain, after the tests ran and before the results are
# written, and then hang in its crash report: the runner itself is timed out, and a class that wrote
# no results runs once more.
for class in $CLASSES; do
    for try in 1 2; do
        bash database/create.sh >/dev/null
        LANG=es_CO.UTF-8 xvfb-run -a -s "-screen 0 1280x1024x24" timeout -k 10 420 mono "$runner" bin/Tests.dll -noshadow -parallel none \
            -class "Tests.$class" -xml "bin/TestResults-$class.xml" "$@" 2>&1 | tee -a bin/TestOutput.txt
        [ -f "bin/TestResults-$class.xml" ] && break
    done
done
python3 - <<'PY'
import os, xml.etree.ElementTree as ET
passed = failed = 0
for c in os.environ["CLASSES"].split():
    f = f"bin/TestResults-{c}.xml"  # missing when the class did not finish in time
    try:
        for a in ET.parse(f).getroot().iter("assembly"):
            passed += int(a.get("passed")); failed += int(a.get("failed")) + int(a.get("errors", 0))
    except Exception:
        failed += 1
print(f"{passed} passed, {failed} failed")
raise SystemExit(0 if passed and not failed else 1)
PY
