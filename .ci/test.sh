#!/bin/bash
# Builds all six parts and the tests, starts the local FTP server, runs the tests under Xvfb.
set -e
cd "$(dirname "$0")/.."
dotnet build All.slnx -nologo -v q
bash .ci/ftp.sh
bash .ci/printer.sh
mkdir -p TestResults
set +e
timeout 1500 xvfb-run -a mono ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe \
    tests/Project1.Tests/bin/Debug/net48/Project1.Tests.dll -noshadow -xml TestResults/results.xml "$@"
rc=$?
# the help window and the translator that the tests' jobs start end with the run
pkill -f "DRARATIA Help5.exe" || true
pkill -f "DRARATIA_Translate.exe" || true
set -e
python3 - <<'PY'
import xml.etree.ElementTree as ET
a = ET.parse("TestResults/results.xml").getroot().find("assembly")
print("%s passed, %s failed, %s skipped" % (a.get("passed"), int(a.get("failed")) + int(a.get("errors", 0)), a.get("skipped")))
PY
exit $rc
