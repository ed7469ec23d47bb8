#!/usr/bin/env bash
# Builds the program and its tests, then runs the tests under Mono inside a virtual X display.
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build tests/PrivoBex.Tests/PrivoBex.Tests.vbproj -c Release -nologo -v quiet
saida=tests/PrivoBex.Tests/bin/Release
casa=$(mktemp -d)
set +e
( cd "$saida" && HOME="$casa" MONO_IOMAP=all PATH="$PWD/../../../../stubs:$PATH" \
  xvfb-run -a -s "-screen 0 1600x1000x24" mono xunit.console.exe PrivoBex.Tests.dll -noappdomain -parallel none -xml "$casa/resultado.xml" "$@" )
rc=$?
set -e
python3 - "$casa/resultado.xml" <<'PY'
import sys, xml.etree.ElementTree as ET
a = ET.parse(sys.argv[1]).getroot().find("assembly")
print(f"{a.get('passed')} passed, {a.get('failed')} failed, {a.get('skipped')} skipped")
PY
exit $rc
