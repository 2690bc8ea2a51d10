#!/usr/bin/env bash
# Starts the program: prepares the machine and the database, builds it and runs it under Mono.
# With no DISPLAY it runs under xvfb-run on display :99.
set -euo pipefail
cd "$(dirname "$0")/.."
# dotnet and NuGet need a home folder; a run with a bare environment may have no HOME.
export HOME=${HOME:-$(getent passwd "$(id -u)" | cut -d: -f6)}
bash scripts/preparar.sh
dotnet build src/SubFamilias.vbproj -nologo -v q
export MONO_IOMAP=all
if [ -z "${DISPLAY:-}" ]; then
    exec xvfb-run -n 99 -s "-screen 0 1280x1024x24 -ac" mono src/bin/Debug/net48/SubFamilias.exe
fi
exec mono src/bin/Debug/net48/SubFamilias.exe
