#!/usr/bin/env bash
# Builds dalneZa, starts the stand-ins (servicios.sh) and opens the program under Mono.
set -euo pipefail
cd "$(dirname "$0")"
bash servicios.sh
dotnet build src/dalneZa.vbproj -v quiet -nologo
export DISPLAY="${DISPLAY:-:99}" MONO_IOMAP=all
exec mono src/bin/Debug/dalneZa.exe
