#!/usr/bin/env bash
# Builds the program and runs its tests (xunit, under Mono and Xvfb) against MariaDB on this machine.
set -euo pipefail
here=$(cd "$(dirname "$0")/.." && pwd)
"$here/scripts/prepare-db.sh" >/dev/null
# Mono's print preview needs an installed printer.
"$here/scripts/prepare-printer.sh" >/dev/null
export LANG=es_ES.UTF-8 MONO_IOMAP=all DOTNET_CLI_UI_LANGUAGE=en
cd "$here/tests/Servicios.Tests"
log=$(mktemp)
status=0
xvfb-run -a -s "-screen 0 1280x1024x24" dotnet test "$@" 2>&1 | tee "$log" || status=$?
# The plain closing line: N passed, N failed.
sed -nE 's/.*Failed: *([0-9]+), Passed: *([0-9]+).*/\2 passed, \1 failed/p' "$log" | tail -1
exit $status
