#!/bin/bash
# Builds the program and its tests, starts the services (scripts/services.sh) and runs every test under Mono
# (or those whose Class.Method matches the regular expression given as the first argument),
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
# Each test runs in a process of its own, as the program runs once per user: the program keeps its state
# (the user logged in, the open windows) in shared variables. The outcome is read from each test's results.
cd "$OUT" && rm -f results-*.xml
# The program runs in the Korean culture, as scripts/start.sh starts it.
export LANG=ko_KR.UTF-8
python3 - "$ROOT/tests" "${1:-.}" <<'PY'
import re, subprocess, sys, glob, xml.etree.ElementTree as ET
tests = []
for f in sorted(glob.glob(sys.argv[1] + "/*.vb")):
    cls = None
    lines = open(f, encoding="utf-8-sig").read().splitlines()
    for i, l in enumerate(lines):
        m = re.match(r"\s*Public Class (\w+)", l)
        if m: cls = m.group(1)
        if l.strip() == "<Fact>" and cls:
            m = re.search(r"Sub (\w+)", lines[i + 1])
            if re.search(sys.argv[2], f"{cls}.{m.group(1)}"): tests.append(f"LightERP.Tests.{cls}.{m.group(1)}")
passed = failed = 0
for n, t in enumerate(tests):
    out = f"results-{n}.xml"
    r = subprocess.run(["timeout", "300", "mono", "xunit.console.exe", "LightERP.Tests.dll", "-parallel", "none", "-noappdomain",
                        "-method", t, "-xml", out], capture_output=True, text=True, errors="replace")
    try:
        a = ET.parse(out).getroot().find("assembly")
        ok = int(a.get("total")) == 1 and int(a.get("failed")) + int(a.get("errors", 0)) == 0
    except Exception:
        ok = False
    print(("PASS " if ok else "FAIL ") + t, flush=True)
    if not ok:
        print("\n".join(l for l in r.stdout.splitlines() if not l.lstrip().startswith("at "))[-3000:], flush=True)
    passed += ok
    failed += not ok
print(f"{passed} passed, {failed} failed")
sys.exit(1 if failed or not passed else 0)
PY
