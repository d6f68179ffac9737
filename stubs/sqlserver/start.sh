#!/usr/bin/env bash
# Stand-in for SQL Server: SQL Server can't be had here, so this script starts MariaDB
# (its own data directory, port and socket) and the TDS listener (SqlServerStandIn.exe)
# that speaks SQL Server's protocol to the program and hands the work to MariaDB.
#
# Usage: stubs/sqlserver/start.sh        (a second run reuses what is already running)
# Env:   DALNEZA_DB_DIR  (default /tmp/dalneza-db)   MariaDB data, socket, logs
#        DALNEZA_DB_PORT (default 13306)             MariaDB TCP port (127.0.0.1)
#        DALNEZA_TDS_PORT (default 14330)            SQL Server stand-in port (127.0.0.1)
#        DALNEZA_DB_NAME (default dalneza)           the database to load (the tests': dalneza_pruebas)
#        DALNEZA_DB_FRESH=1                          drop and reload the database
#        DALNEZA_SQL_DIR (default <repo>/db)         where schema.sql and seed.sql are
#        DALNEZA_TDS_VERBOSE=1                       log every statement sent to MariaDB
# The database is loaded anew from db/schema.sql and db/seed.sql when MariaDB's data directory
# is new, when DALNEZA_DB_FRESH=1, or when either file changed since the last load.
# Logs: $DALNEZA_DB_DIR/standin.log (the listener), mariadbd.log, build.log.
set -euo pipefail

HERE="$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)"
ROOT="$(cd "$HERE/../.." && pwd)"
DB_DIR="${DALNEZA_DB_DIR:-/tmp/dalneza-db}"
DB_PORT="${DALNEZA_DB_PORT:-13306}"
TDS_PORT="${DALNEZA_TDS_PORT:-14330}"
SQL_DIR="${DALNEZA_SQL_DIR:-$ROOT/db}"
DB_NAME="${DALNEZA_DB_NAME:-dalneza}"
DATA="$DB_DIR/data"
SOCK="$DB_DIR/mysqld.sock"
LOG="$DB_DIR/mariadbd.log"
SQL_MODE="MSSQL,NO_BACKSLASH_ESCAPES,STRICT_TRANS_TABLES,ERROR_FOR_DIVISION_BY_ZERO,NO_ENGINE_SUBSTITUTION"

port_open() { (exec 3<>"/dev/tcp/127.0.0.1/$1") 2>/dev/null && return 0 || return 1; }
mdb() { mariadb --no-defaults --protocol=socket -S "$SOCK" -uroot "$@"; }

mkdir -p "$DB_DIR"
fresh=0
# ---- MariaDB -------------------------------------------------------------
if ! port_open "$DB_PORT"; then
  if [ ! -d "$DATA/mysql" ]; then
    echo "start.sh: initialising MariaDB data directory $DATA"
    rm -rf "$DATA"; mkdir -p "$DATA"
    mariadb-install-db --no-defaults --datadir="$DATA" --user=root \
      --auth-root-authentication-method=normal --skip-test-db >"$DB_DIR/install.log" 2>&1
    fresh=1
  fi
  echo "start.sh: starting mariadbd on 127.0.0.1:$DB_PORT"
  nohup mariadbd --no-defaults --datadir="$DATA" --user=root \
    --bind-address=127.0.0.1 --port="$DB_PORT" --socket="$SOCK" \
    --pid-file="$DB_DIR/mariadbd.pid" --log-error="$LOG" \
    --lower-case-table-names=1 --sql-mode="$SQL_MODE" \
    --character-set-server=utf8mb4 --collation-server=utf8mb4_general_ci \
    --skip-name-resolve --max-allowed-packet=256M \
    --innodb-buffer-pool-size=256M --innodb-flush-log-at-trx-commit=2 \
    --log-bin-trust-function-creators=1 --default-time-zone=SYSTEM \
    >/dev/null 2>&1 &
  for i in $(seq 1 120); do
    if mdb -e "SELECT 1" >/dev/null 2>&1; then break; fi
    sleep 0.5
  done
  mdb -e "SELECT 1" >/dev/null || { echo "start.sh: mariadbd did not come up, see $LOG" >&2; exit 1; }
fi

# ---- the database -------------------------------------------------------------
mkdir -p "$SQL_DIR"
if [ ! -f "$SQL_DIR/schema.sql" ]; then
  cat >"$SQL_DIR/schema.sql" <<'SQL'
-- Minimal schema (placeholder until the real one is written). Loaded into MariaDB
-- (sql_mode=MSSQL) by stubs/sqlserver/start.sh.
CREATE TABLE Gob_Empresas (
  Id_Empresa INT NOT NULL PRIMARY KEY,
  Nombre VARCHAR(100) NOT NULL
);
CREATE TABLE Gob_Usuarios (
  Id_Usuario INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  Id_Empresa INT NOT NULL,
  Usuario VARCHAR(50) NOT NULL,
  Password VARCHAR(50) NOT NULL,
  Nombre VARCHAR(100) NULL
);
SQL
fi
if [ ! -f "$SQL_DIR/seed.sql" ]; then
  cat >"$SQL_DIR/seed.sql" <<'SQL'
-- Minimal seed data (placeholder until the real one is written).
INSERT INTO Gob_Empresas (Id_Empresa, Nombre) VALUES (1, 'Empresa Demo');
INSERT INTO Gob_Usuarios (Id_Empresa, Usuario, Password, Nombre) VALUES (1, 'admin', 'admin', 'Administrador');
SQL
fi
STAMP="$DB_DIR/$DB_NAME.stamp"
reload=0
if [ "$fresh" = 1 ] || [ "${DALNEZA_DB_FRESH:-0}" = 1 ] || [ ! -f "$STAMP" ] || \
   [ -z "$(mdb -N -e "SHOW DATABASES LIKE '$DB_NAME'" 2>/dev/null)" ]; then
  reload=1
elif [ "$SQL_DIR/schema.sql" -nt "$STAMP" ] || [ "$SQL_DIR/seed.sql" -nt "$STAMP" ]; then
  echo "start.sh: db/schema.sql or db/seed.sql changed since the last load"
  reload=1
fi
if [ "$reload" = 1 ]; then
  echo "start.sh: loading db/schema.sql and db/seed.sql into database $DB_NAME (anew)"
  rm -f "$STAMP"
  mdb -e "DROP DATABASE IF EXISTS $DB_NAME; CREATE DATABASE $DB_NAME CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci;"
  if ! mdb --default-character-set=utf8mb4 "$DB_NAME" <"$SQL_DIR/schema.sql" || \
     ! mdb --default-character-set=utf8mb4 "$DB_NAME" <"$SQL_DIR/seed.sql"; then
    echo "start.sh: loading the database failed (see the message above); it will be loaded again next time" >&2
    exit 1
  fi
  touch "$STAMP"
fi

# ---- the TDS listener ------------------------------------------------------------
EXE="$HERE/bin/Release/net48/SqlServerStandIn.exe"
newer_src() { [ ! -f "$EXE" ] || [ -n "$(find "$HERE" -maxdepth 1 \( -name '*.vb' -o -name '*.vbproj' -o -name '*.config' \) -newer "$EXE" 2>/dev/null | head -1)" ]; }
# a listener started by this script from older sources is restarted
if port_open "$TDS_PORT" && newer_src && [ -f "$DB_DIR/standin.pid" ] && kill -0 "$(cat "$DB_DIR/standin.pid")" 2>/dev/null; then
  echo "start.sh: the stand-in's sources changed: restarting it"
  kill "$(cat "$DB_DIR/standin.pid")"
  for i in $(seq 1 40); do port_open "$TDS_PORT" || break; sleep 0.25; done
fi
if ! port_open "$TDS_PORT"; then
  if newer_src; then
    echo "start.sh: building the SQL Server stand-in"
    (cd "$HERE" && dotnet build -c Release -nologo -v q SqlServerStandIn.vbproj) >"$DB_DIR/build.log" 2>&1 \
      || { cat "$DB_DIR/build.log" >&2; exit 1; }
    touch "$EXE"
  fi
  echo "start.sh: starting the SQL Server stand-in on 127.0.0.1:$TDS_PORT"
  VERBOSE=""; [ "${DALNEZA_TDS_VERBOSE:-0}" = 1 ] && VERBOSE="--verbose"
  nohup mono "$EXE" --port "$TDS_PORT" $VERBOSE --mariadb "Server=127.0.0.1;Port=$DB_PORT;User ID=root;Password=;Database=dalneza" \
    >"$DB_DIR/standin.log" 2>&1 &
  echo $! >"$DB_DIR/standin.pid"
  for i in $(seq 1 120); do
    if port_open "$TDS_PORT"; then break; fi
    sleep 0.5
  done
  port_open "$TDS_PORT" || { echo "start.sh: the stand-in did not come up, see $DB_DIR/standin.log" >&2; exit 1; }
fi
echo "start.sh: ready: Data Source=127.0.0.1,$TDS_PORT;Initial Catalog=$DB_NAME;User ID=sa;Password=sa;MultipleActiveResultSets=True"
