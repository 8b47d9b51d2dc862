#!/usr/bin/env bash
# Starts what MT0320 needs from stubs/ (README): a PostgreSQL server of its own, standing in for
# the Oracle server, loaded with mate.sql and listening on 127.0.0.1 at the port of Setting.xml's
# オラクル setting; as root, CUPS with the label printer's queue too. Running it again is harmless:
# a running server is kept and mate.sql reloaded.
set -e
here=$(cd "$(dirname "$0")" && pwd)
port=$(grep -o 'Port=[0-9]*' "$here/../src/Setting.xml" | cut -d= -f2)
data=${MT0320_PGDATA:-/tmp/mt0320-pgdata}
as_pg() { if [ "$(id -u)" = 0 ]; then runuser -u postgres -- "$@"; else "$@"; fi; }

if [ ! -s "$data/PG_VERSION" ]; then
  mkdir -p "$data"
  [ "$(id -u)" = 0 ] && chown postgres "$data"
  as_pg initdb -D "$data" -U mate -E UTF8 --locale=C.UTF-8 -A trust >/dev/null
fi
if ! as_pg pg_ctl -D "$data" status >/dev/null 2>&1; then
  as_pg pg_ctl -D "$data" -l "$data/server.log" -w -o "-h 127.0.0.1 -p $port -k /tmp" start >/dev/null
fi
as_pg psql -q -h 127.0.0.1 -p "$port" -U mate -d postgres -v ON_ERROR_STOP=1 -f - <"$here/mate.sql"

# The label printer's stand-in: a CUPS queue whose name holds SATO, printing to /dev/null (root only).
if [ "$(id -u)" = 0 ]; then
  pgrep -x cupsd >/dev/null || cupsd
  for _ in $(seq 50); do lpstat -r >/dev/null 2>&1 && break; sleep 0.2; done
  lpadmin -p SATO_LABEL -E -v file:///dev/null
fi
