#!/usr/bin/env bash
# Builds dalneZa and its tests, starts what the tests need (servicios.sh) and runs all tests.
# The tests work on a database of their own, dalneza_pruebas, loaded fresh for each run; the
# program's database (dalneza, opened by start.sh) is left as it was.
set -uo pipefail
cd "$(dirname "$0")"
DALNEZA_DB_NAME=dalneza_pruebas DALNEZA_DB_FRESH=1 bash servicios.sh || exit 1
export DISPLAY="${DISPLAY:-:99}" MONO_IOMAP=all
salida=$(mktemp)
dotnet test tests/dalneZa.Tests "$@" 2>&1 | tee "$salida"
estado=${PIPESTATUS[0]}
# The runner's summary as one plain line: "N passed, N failed".
sed -n 's/.*Failed: *\([0-9]*\), Passed: *\([0-9]*\),.*/\2 passed, \1 failed/p' "$salida" | tail -1
rm -f "$salida"
exit "$estado"
