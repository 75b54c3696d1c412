#!/usr/bin/env bash
# Builds the launcher and the tests, then runs the tests with xunit's console runner under Mono.
# Needs a display (DISPLAY) and MONO_IOMAP=all; .ci/run sets both. Ends with "N passed, N failed".
set -u
cd "$(dirname "$0")"
dotnet build -nologo -v q StartComputerRepairSimulator.Tests.vbproj || exit 1
runner=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe)
export MONO_IOMAP=all
mono "$runner" bin/Debug/net48/StartComputerRepairSimulator.Tests.exe -noshadow -xml bin/results.xml "$@"
status=$?
python3 - <<'PY' || exit 1
import xml.etree.ElementTree as ET
a = ET.parse("bin/results.xml").getroot().find("assembly")
print(f"{a.get('passed')} passed, {a.get('failed')} failed")
PY
exit $status
