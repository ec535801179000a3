#!/usr/bin/env bash
# Builds the program, the stand-in and the tests, and runs the tests under Mono (and Xvfb where
# there is no display). Prints the closing line "N passed, N failed".
set -u
cd "$(dirname "$0")"
dotnet build tests/PrintOrderPro.Tests.vbproj -nologo -v q || exit 1
out="$PWD/tests/out"
rm -rf "$out"; mkdir -p "$out/home"
# The runner runs under a name of its own, since start's single-instance check compares process
# names and another test run may be going on beside this one.
cp -r "${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48" "$out/runner"
runner="$out/runner/xunit.console.$$.exe"
mv "$out/runner/xunit.console.exe" "$runner"
mv "$out/runner/xunit.console.exe.config" "$runner.config"
cd tests/bin/Debug/net48
# HOME too: Mono keeps the file dialog's last folder and names in ~/.mono, and those of an
# earlier run change what the tests' file dialogs open.
export MONO_IOMAP=all XDG_DATA_HOME="$out/home" XDG_CONFIG_HOME="$out/home" HOME="$out/home"
cmd=(mono "$runner" PrintOrderPro.Tests.dll -noshadow -xml "$out/results.xml" "$@")
if [ -z "${DISPLAY:-}" ]; then
  xvfb-run -a -s "-screen 0 1280x1024x24" "${cmd[@]}"
else
  "${cmd[@]}"
fi
rc=$?
python3 - "$out/results.xml" <<'PY'
import sys, xml.etree.ElementTree as ET
try:
    a = ET.parse(sys.argv[1]).getroot().find("assembly")
    p = int(a.get("passed")); f = int(a.get("failed")) + int(a.get("errors", 0))
except Exception:
    p, f = 0, 1
print(f"{p} passed, {f} failed")
PY
exit $rc
