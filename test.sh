#!/usr/bin/env bash
# Builds dalneZa and its tests, starts what the tests need (servicios.sh) and runs all tests.
set -euo pipefail
cd "$(dirname "$0")"
bash servicios.sh
export DISPLAY="${DISPLAY:-:99}" MONO_IOMAP=all
dotnet test tests/dalneZa.Tests "$@"
