#!/usr/bin/env bash
# Builds the program and its tests and runs the tests under Xvfb against PostgreSQL. The tests
# empty the tables of the database datos and write their own data.
set -euo pipefail
cd "$(dirname "$0")/.."
# dotnet and NuGet need a home folder; a run with a bare environment may have no HOME.
export HOME=${HOME:-$(getent passwd "$(id -u)" | cut -d: -f6)}
bash scripts/preparar.sh
dotnet build tests/SubFamilias.Tests.vbproj -nologo -v q
consola=${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe
set +e
MONO_IOMAP=all xvfb-run -a -s "-screen 0 1280x1024x24" mono "$consola" tests/bin/Debug/net48/SubFamilias.Tests.dll -noappdomain -parallel none | tee /tmp/subfamilias-pruebas.log
estado=${PIPESTATUS[0]}
# The closing line: "N passed, N failed".
sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3 \4/p' /tmp/subfamilias-pruebas.log | tail -1 |
    { read -r total errores fallos saltadas; echo "$((total - errores - fallos - saltadas)) passed, $((errores + fallos)) failed"; }
exit $estado
