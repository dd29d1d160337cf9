#!/bin/bash
# Starts the stand-in for SQL Server: MariaDB on loopback (a data folder of its own)
# and the TDS server of stubs/SqlServer in front of it. Idempotent: what already
# answers is left running. Settings come from the environment:
#   RENRIFEN_MARIADB_DIR   data folder and socket/log    (/tmp/renrifen-mariadb)
#   RENRIFEN_MARIADB_PORT  MariaDB port on 127.0.0.1      (3307)
#   RENRIFEN_TDS_PORT      TDS port on 127.0.0.1          (1433)
#   RENRIFEN_TDS_LOG       TDS server log                 ($RENRIFEN_MARIADB_DIR/tds.log)
set -e
HERE="$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)"
DIR="${RENRIFEN_MARIADB_DIR:-/tmp/renrifen-mariadb}"
MPORT="${RENRIFEN_MARIADB_PORT:-3307}"
TPORT="${RENRIFEN_TDS_PORT:-1433}"
LOG="${RENRIFEN_TDS_LOG:-$DIR/tds.log}"
SOCK="$DIR/mysqld.sock"
mkdir -p "$DIR"

port_open() { (exec 3<>"/dev/tcp/127.0.0.1/$1") 2>/dev/null; }
wait_port() {
  for _ in $(seq 1 120); do port_open "$1" && return 0; sleep 0.5; done
  echo "start.sh: port $1 did not open ($2)" >&2; return 1
}

MARIADBD="$(command -v mariadbd || ls /usr/sbin/mariadbd 2>/dev/null || true)"
[ -n "$MARIADBD" ] || { echo "start.sh: mariadbd missing (apt-get install mariadb-server)" >&2; exit 1; }
USEROPT=()
[ "$(id -u)" = 0 ] && USEROPT=(--user=root)

if ! port_open "$MPORT"; then
  cat > "$DIR/my.cnf" <<CNF
[mysqld]
datadir=$DIR/data
socket=$SOCK
pid-file=$DIR/mariadbd.pid
port=$MPORT
bind-address=127.0.0.1
lower_case_table_names=1
character-set-server=utf8mb4
collation-server=utf8mb4_unicode_ci
skip-log-bin
max_allowed_packet=256M
innodb_strict_mode=0
log-error=$DIR/mariadbd.err
CNF
  if [ ! -d "$DIR/data/mysql" ]; then
    mariadb-install-db --defaults-file="$DIR/my.cnf" "${USEROPT[@]}" --auth-root-authentication-method=normal \
      --skip-test-db > "$DIR/install.log" 2>&1 || { cat "$DIR/install.log" >&2; exit 1; }
  fi
  nohup "$MARIADBD" --defaults-file="$DIR/my.cnf" "${USEROPT[@]}" > "$DIR/mariadbd.out" 2>&1 &
  wait_port "$MPORT" "MariaDB, see $DIR/mariadbd.err"
fi

if ! port_open "$TPORT"; then
  ( cd "$HERE/SqlServer" && dotnet build -c Release -nologo -v q -o "$DIR/tdsbin" > "$DIR/build.log" 2>&1 ) \
    || { tail -30 "$DIR/build.log" >&2; exit 1; }
  nohup dotnet "$DIR/tdsbin/SqlServerStub.dll" --port "$TPORT" --mysql-port "$MPORT" \
    --mysql-host 127.0.0.1 --mysql-user root > "$LOG" 2>&1 &
  echo $! > "$DIR/tds.pid"
  wait_port "$TPORT" "TDS server, see $LOG"
fi
# The online store's databases (stubs/OnlineStore.sql, StoreCatalog.sql; plain T-SQL that
# MariaDB takes as it is) and its MySQL database appdata: loaded when they have no tables.
for DB in OnlineStore StoreCatalog appdata; do
  if [ -z "$(mariadb --socket="$SOCK" -u root -N -e "SELECT 1 FROM information_schema.tables WHERE table_schema='$DB' LIMIT 1")" ]; then
    mariadb --socket="$SOCK" -u root -e "CREATE DATABASE IF NOT EXISTS \`$DB\`"
    mariadb --socket="$SOCK" -u root "$DB" < "$HERE/$DB.sql"
  fi
done
# The printer PDF (cupsd with cups-pdf): a print lands as a PDF file in ~/PDF.
if command -v cupsd >/dev/null; then
  pgrep -x cupsd >/dev/null || cupsd
  for _ in $(seq 1 20); do lpstat -r 2>/dev/null | grep -qx "scheduler is running" && break; sleep 0.5; done
  lpstat -v PDF >/dev/null 2>&1 || lpadmin -p PDF -v cups-pdf:/ -E -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd 2>/dev/null
  lpadmin -d PDF
fi
echo "start.sh: MariaDB on 127.0.0.1:$MPORT, TDS on 127.0.0.1:$TPORT (log $LOG)"
