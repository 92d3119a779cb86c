#!/usr/bin/env bash
# The test command: installs what a fresh Debian machine lacks, restores and builds the solution,
# brings up the stand-ins (stubs/start.sh) and runs the tests under Mono.
set -uo pipefail
cd "$(dirname "$0")/.."
need=""
for p in mono-complete xvfb x11-utils krb5-kdc krb5-admin-server krb5-user; do dpkg -s "$p" >/dev/null 2>&1 || need="$need $p"; done
if [ -n "$need" ]; then
  apt-get update -q >/dev/null && DEBIAN_FRONTEND=noninteractive apt-get install -y -q $need >/dev/null || exit 1
fi
dotnet build CISearch.sln -nologo -v q || exit 1
. stubs/start.sh
rm -f .run/tests.xml
packages=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')
mono "$packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe" \
  tests/CISearch.Tests/bin/Debug/net48/CISearch.Tests.dll -noshadow -parallel none -xml .run/tests.xml
rc=$?
python3 - <<'PY'
import xml.etree.ElementTree as ET
a = ET.parse(".run/tests.xml").getroot().find("assembly")
print(f"{a.get('passed')} passed, {int(a.get('failed')) + int(a.get('errors', 0))} failed")
PY
exit $rc
