#!/bin/bash
# Builds all six parts and the tests, starts the local FTP server and a PDF printer, and runs the
# tests under Xvfb, one test class to a Mono process. A class whose process dies of a crash inside
# Mono's native drawing library (a signal, no results) is run once more; a failed test is not.
set -e
cd "$(dirname "$0")/.."
dotnet build All.slnx -nologo -v q
bash .ci/ftp.sh
bash .ci/printer.sh
rm -rf TestResults && mkdir -p TestResults
set +e
for c in $(grep -l "<Fact" tests/Project1.Tests/*.vb | xargs -n1 basename | sed 's/\.vb$//'); do
    for try in 1 2; do
        timeout 300 xvfb-run -a mono ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe \
            tests/Project1.Tests/bin/Debug/net48/Project1.Tests.dll -noshadow -class "Project1.Tests.$c" \
            -xml "TestResults/$c.xml" "$@"
        rc=$?
        # the help window and the translator that the tests' jobs start end with the run
        pkill -f "DRARATIA Help5.exe"; pkill -f "DRARATIA_Translate.exe"
        if [ $rc -le 1 ] && [ -s "TestResults/$c.xml" ]; then break; fi
        echo "$c: the test process ended without results (exit $rc)"
        rm -f "TestResults/$c.xml"
    done
done
set -e
python3 - <<'PY'
import glob, sys, xml.etree.ElementTree as ET
p = f = s = 0
files = glob.glob("TestResults/*.xml")
for x in files:
    a = ET.parse(x).getroot().find("assembly")
    p += int(a.get("passed")); f += int(a.get("failed")) + int(a.get("errors", 0)); s += int(a.get("skipped"))
print("%d passed, %d failed, %d skipped" % (p, f, s))
sys.exit(1 if f else 0)
PY
n=$(grep -l "<Fact" tests/Project1.Tests/*.vb | wc -l)
[ "$(ls TestResults/*.xml | wc -l)" -eq "$n" ] || { echo "some test classes gave no results"; exit 1; }
