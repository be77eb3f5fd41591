#!/bin/bash
# Builds everything and runs all tests under Mono; ends with a line "N passed, N failed".
set -e
root=$(cd "$(dirname "$0")" && pwd); cd "$root"
# The program is written for a Brazilian Portuguese locale (dd/mm/yyyy dates, comma decimals).
export LANG=pt_BR.UTF-8 MONO_IOMAP=all MONO_REGISTRY_PATH="$root/.out/registry"
# The stand-ins for the Windows programs the toolbar starts (calc.exe, psr.exe).
export PATH="$root/stubs/Windows:$PATH"
dotnet build tests/RegPes.Tests/RegPes.Tests.vbproj -nologo -v q
dotnet build tests/DranoBex.Tests/DranoBex.Tests.vbproj -nologo -v q
RegPes/db/db.sh start
trap 'RegPes/db/db.sh stop' EXIT
runner=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe)
mkdir -p .out; rc=0
for p in RegPes DranoBex; do
  dll=tests/$p.Tests/bin/Debug/net48/$p.Tests.dll
  xvfb-run -a mono "$runner" "$dll" -parallel none -noshadow -noappdomain -xml ".out/$p.xml" || rc=1
done
python3 - <<'PY'
import glob, xml.etree.ElementTree as ET
p = f = 0
for x in glob.glob('.out/*.xml'):
    for a in ET.parse(x).getroot().iter('assembly'):
        p += int(a.get('passed', 0)); f += int(a.get('failed', 0)) + int(a.get('errors', 0))
print(f"{p} passed, {f} failed")
PY
exit $rc
