#!/usr/bin/env bash
# Builds everything, starts the hub stand-in and runs the tests under Xvfb with Mono's xunit
# console runner; ends with the line 'N passed, N failed'.
set -e
cd "$(dirname "$0")/.."
bash scripts/setup.sh tests/TermAdmin.Tests
source scripts/hub.sh
runner="$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
out=tests/TermAdmin.Tests/bin/Debug/net48
rm -f "$out/results.xml"
(cd "$out" && xvfb-run -a -s "-screen 0 1280x1024x24" mono "$runner" TermAdmin.Tests.dll -parallel none -noappdomain -xml results.xml) || true
python3 - "$out/results.xml" <<'PY'
import sys, xml.etree.ElementTree as ET
try:
    a = ET.parse(sys.argv[1]).getroot().find("assembly")
    passed, failed = int(a.get("passed")), int(a.get("failed")) + int(a.get("errors", "0"))
except Exception:
    passed, failed = 0, 1
print(f"{passed} passed, {failed} failed")
sys.exit(1 if failed or not passed else 0)
PY
