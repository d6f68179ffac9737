#!/usr/bin/env bash
# Stand-in for SQL Server: SQL Server can't be had here. Stops what start.sh started:
# the TDS listener (SqlServerStandIn.exe) and the MariaDB server behind it.
# Usage: stubs/sqlserver/stop.sh [--keep-db]   (--keep-db leaves MariaDB running)
# Env:   DALNEZA_DB_DIR (default /tmp/dalneza-db)
set -uo pipefail
DB_DIR="${DALNEZA_DB_DIR:-/tmp/dalneza-db}"
if [ -f "$DB_DIR/standin.pid" ]; then
  pid="$(cat "$DB_DIR/standin.pid")"
  if kill -0 "$pid" 2>/dev/null; then kill "$pid"; echo "stop.sh: stopped the SQL Server stand-in ($pid)"; fi
  rm -f "$DB_DIR/standin.pid"
fi
if [ "${1:-}" != "--keep-db" ] && [ -f "$DB_DIR/mariadbd.pid" ]; then
  pid="$(cat "$DB_DIR/mariadbd.pid")"
  if kill -0 "$pid" 2>/dev/null; then
    kill "$pid"
    for i in $(seq 1 60); do kill -0 "$pid" 2>/dev/null || break; sleep 0.5; done
    echo "stop.sh: stopped mariadbd ($pid)"
  fi
fi
