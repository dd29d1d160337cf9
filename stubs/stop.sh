#!/bin/bash
# Stops what start.sh started (the TDS server, then MariaDB) and waits until both are gone.
DIR="${RENRIFEN_MARIADB_DIR:-/tmp/renrifen-mariadb}"
for f in "$DIR/tds.pid" "$DIR/mariadbd.pid"; do
  [ -f "$f" ] || continue
  pid="$(cat "$f")"
  kill "$pid" 2>/dev/null
  for _ in $(seq 1 60); do kill -0 "$pid" 2>/dev/null || break; sleep 0.5; done
  rm -f "$f"
done
exit 0
