#!/usr/bin/env bash
# Builds the solution, then runs the xunit tests under Mono inside a virtual display.
set -euo pipefail
cd "$(dirname "$0")"
export MONO_IOMAP=all
dotnet build LORSAZO.sln -c Release -nologo -v q
runner="$(dotnet nuget locals global-packages -l | sed 's/^[^:]*: *//')/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
rm -f TestResults.xml
set +e
xvfb-run -a mono "$runner" tests/LORSAZO.Tests/bin/Release/net48/LORSAZO.Tests.dll -xml TestResults.xml -noshadow -noappdomain
rc=$?
set -e
if [ -f TestResults.xml ]; then
  set +e
  python3 - <<'PY'
import sys, xml.etree.ElementTree as E
a = E.parse("TestResults.xml").getroot().findall("assembly")
p = sum(int(x.get("passed", 0)) for x in a); f = sum(int(x.get("failed", 0)) + int(x.get("errors", 0)) for x in a)
s = sum(int(x.get("skipped", 0)) for x in a)
print(f"{p} passed, {f} failed, {s} skipped")
sys.exit(1 if f or not p else 0)
PY
  # The verdict is the results file: Mono may still crash while finalizing after the run.
  exit $?
fi
exit $rc
