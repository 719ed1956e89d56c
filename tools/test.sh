#!/usr/bin/env bash
# Builds every part and runs the tests under Mono; prints "N passed, N failed" last.
set -uo pipefail
root=$(cd "$(dirname "$0")/.." && pwd)
cd "$root"
# Each checkout tests against a fresh database of its own.
db="TaxSoftwareTest_$(echo "$root" | md5sum | cut -c1-8)"
DB_FRESH=1 source "$root/tools/services.sh" "$db" || exit 1
dotnet build LanraNixTaxSoftware.sln -nologo -v q -clp:ErrorsOnly || exit 1
out="$root/LanraNixTaxSoftwareTests/bin/Debug"
sed -i "s/Database=TaxSoftwareTest;/Database=$db;/" "$out/LanraNix.TaxSoftware.Tests.dll.config"
runner=$(ls -d ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48 | head -n 1)
rm -f "$out/tests.xml"
mono "$runner/xunit.console.exe" "$out/LanraNix.TaxSoftware.Tests.dll" -noshadow -parallel none -xml "$out/tests.xml" "$@"
rc=$?
if [ -f "$out/tests.xml" ]; then
  python3 - "$out/tests.xml" <<'PY'
import sys, xml.etree.ElementTree as ET
r = ET.parse(sys.argv[1]).getroot()
p = sum(int(a.get("passed", 0)) for a in r.iter("assembly"))
f = sum(int(a.get("failed", 0)) + int(a.get("errors", 0)) for a in r.iter("assembly"))
s = sum(int(a.get("skipped", 0)) for a in r.iter("assembly"))
print(f"{p} passed, {f} failed, {s} skipped")
PY
else
  echo "0 passed, 1 failed"
fi
exit $rc
