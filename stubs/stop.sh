#!/bin/bash
# Stops what start.sh started (the TDS server, then MariaDB).
DIR="${RENRIFEN_MARIADB_DIR:-/tmp/renrifen-mariadb}"
for f in "$DIR/tds.pid" "$DIR/mariadbd.pid"; do
  [ -f "$f" ] && kill "$(cat "$f")" 2>/dev/null && rm -f "$f"
done
exit 0
