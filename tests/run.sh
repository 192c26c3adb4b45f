#!/usr/bin/env bash
# Builds the program and its tests, then runs the tests under Xvfb with the PDF printer ready.
set -e
cd "$(dirname "$0")"
dotnet build tests.vbproj -v q -nologo
pgrep -x cupsd > /dev/null || cupsd
lpstat -p PDF > /dev/null 2>&1 || lpadmin -p PDF -v cups-pdf:/ -E -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd
consola="${NUGET_PACKAGES:-$HOME/.nuget/packages}/nunit.consolerunner/3.16.3/tools/nunit3-console.exe"
set +e
LANG=es_MX.UTF-8 xvfb-run -a -s "-screen 0 1280x900x24" mono "$consola" bin/Debug/tests.dll --noresult "$@" | tee "${TMPDIR:-/tmp}/nunit.$$.out"
estado=${PIPESTATUS[0]}
sed -n 's/^ *Test Count: [0-9]*, Passed: \([0-9]*\), Failed: \([0-9]*\).*/\1 passed, \2 failed/p' "${TMPDIR:-/tmp}/nunit.$$.out"
exit $estado
