#!/usr/bin/env bash
# Builds the program and runs its tests (xunit, under Mono and Xvfb) against MariaDB on this machine.
set -euo pipefail
here=$(cd "$(dirname "$0")/.." && pwd)
"$here/scripts/prepare-db.sh" >/dev/null
export LANG=es_VE.UTF-8 MONO_IOMAP=all
cd "$here/tests/Servicios.Tests"
xvfb-run -a -s "-screen 0 1280x1024x24" dotnet test 2>&1 | tee /tmp/servicios-test.log
grep -Eq "^(Passed|Correcto)!|Total tests|Pruebas totales" /tmp/servicios-test.log
