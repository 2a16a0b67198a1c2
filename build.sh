#!/bin/bash
# build.sh        builds every part of MEister.sln
# build.sh test   also starts PostgreSQL and the SQL Server stand-in, then runs the tests
#                 under Mono and Xvfb
set -e
cd "$(dirname "$0")"
export MONO_IOMAP=all
dotnet build MEister.sln -nologo -v q 2>&1 | grep -E "error|Warn|Elapsed" | grep -v "warning" || true
dotnet build MEister.sln -nologo -v q >/dev/null
[ "$1" = "test" ] || exit 0
[ -f stubs/SqlServer/start.sh ] && bash stubs/SqlServer/start.sh
[ -f stubs/setup-local.sh ] && bash stubs/setup-local.sh
RUNNER=$(dotnet nuget locals global-packages -l | sed 's/^[^/]*//')/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe
OUT=$(mktemp -d)
# The parts take their first command-line argument as the settings file (XML.Deserialize), so the
# runner gets that file first, as the programs would; it reports that this is no test assembly
# and goes on with the tests, whose own results decide.
# The run's whole output (the programs print a line for each control they walk) goes to a file;
# only the rest of it (with each test's name as it starts and ends) is shown, so that a reader of
# limited output does not stall the run.
timeout -k 30 2400 xvfb-run -a -s "-screen 0 1280x1024x24" mono "$RUNNER" "/MEister/_setting(MEisterLE).xml" \
  tests/MEister.Tests/bin/Debug/MEister.Tests.dll -noshadow -verbose -xml "$OUT/r.xml" > "$OUT/log" 2>&1 || true
grep -v "Unknown test framework\|^# GetFlexGrid() \|^# dummyFileName: " "$OUT/log" | tail -n 400 || true
echo "(the whole output: $OUT/log)"
[ -s "$OUT/r.xml" ] || { echo "0 passed, 1 failed (the test run did not finish)"; exit 1; }
python3 - "$OUT/r.xml" <<'PY'
import sys, xml.etree.ElementTree as ET
a = [a for a in ET.parse(sys.argv[1]).getroot().findall('assembly') if a.get('name')][0]
failed = int(a.get('failed')) + int(a.get('errors', 0))
print(f"{int(a.get('passed'))} passed, {failed} failed, {a.get('skipped')} skipped")
sys.exit(1 if failed or int(a.get('total')) == 0 else 0)
PY
