#!/usr/bin/env bash
# Builds every project and runs all tests under Mono; prints "N passed, N failed".
set -euo pipefail
cd "$(dirname "$0")"
dotnet build URServer.sln -nologo -v q
packages=$(dotnet nuget locals global-packages -l | sed 's/^[^:]*: *//')
export MONO_IOMAP=all
set +e
mono "$packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe" \
  tests/URServer.Tests/bin/Debug/net48/URServer.Tests.dll -xml tests/URServer.Tests/bin/results.xml "$@"
code=$?
set -e
python3 - tests/URServer.Tests/bin/results.xml <<'PY'
import sys, xml.etree.ElementTree as ET
a = ET.parse(sys.argv[1]).getroot().find('assembly')
print(f"{a.get('passed')} passed, {int(a.get('failed')) + int(a.get('errors', 0))} failed, {a.get('skipped')} skipped")
PY
exit $code
