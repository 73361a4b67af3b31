#!/usr/bin/env bash
# Prepares MariaDB, builds the program and starts it under Mono (under Xvfb when there is no display).
set -euo pipefail
here=$(cd "$(dirname "$0")/.." && pwd)
"$here/scripts/prepare-db.sh"
dotnet build "$here/src/Servicios.vbproj" -nologo -v q
export LANG=es_ES.UTF-8 MONO_IOMAP=all
cd "$here/src/bin/Debug/net48"
if [ -n "${DISPLAY:-}" ]; then exec mono Servicios.exe; fi
exec xvfb-run -a -s "-screen 0 1280x1024x24" mono Servicios.exe
