#!/bin/bash
# Builds the program and its tests, starts the services (scripts/services.sh) and runs every test under Mono,
# against a fresh test database (LIGHTERP_TEST_DB, default LIGHTERP_TEST) and a registry of the tests' own.
ROOT=$(cd "$(dirname "$0")/.." && pwd)
source "$ROOT/scripts/services.sh" || exit 1
dotnet build -v q -nologo "$ROOT/tests/LightERP.Tests.vbproj" || exit 1
OUT="$ROOT/tests/bin/Debug/net48"
# The runner sits beside the program so that Application.StartupPath is the program's folder.
cp ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.* "$OUT/"
export LIGHTERP_TEST_DB=${LIGHTERP_TEST_DB:-LIGHTERP_TEST}
su postgres -c "dropdb --if-exists --force ${LIGHTERP_TEST_DB,,}"
export HOME=${LIGHTERP_TEST_HOME:-/tmp/lighterp-test-home}
rm -rf "$HOME/.mono" && mkdir -p "$HOME"
rm -f "$OUT/results.xml"
cd "$OUT" && timeout 2400 mono xunit.console.exe LightERP.Tests.dll -parallel none -noappdomain -xml "$OUT/results.xml" "$@"
# The outcome is read from the results (Mono's WinForms may still throw while the process shuts down).
python3 - "$OUT/results.xml" <<'PY'
import sys, xml.etree.ElementTree as ET
a = ET.parse(sys.argv[1]).getroot().find('assembly')
failed = int(a.get('failed')) + int(a.get('errors', 0))
print(f"{int(a.get('passed'))} passed, {failed} failed, {int(a.get('skipped'))} skipped")
sys.exit(1 if failed or not int(a.get('total')) else 0)
PY
