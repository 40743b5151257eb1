#!/usr/bin/env bash
# Starts a PostgreSQL server on 127.0.0.1 with the sample star schema (tests/data/sample.sql) and
# writes the ODBC data source "VelvoToSample" into $ODBCINI. Source it: . tests/sample-db.sh
here=$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)
export PGDIR=${PGDIR:-/tmp/velvoto-pg} PGPORT=${PGPORT:-5433}
export ODBCINI=${ODBCINI:-/tmp/velvoto-odbc.ini}
bin=$(ls -d /usr/lib/postgresql/*/bin | tail -n 1)
if ! su postgres -c "$bin/pg_ctl -D $PGDIR status" >/dev/null 2>&1; then
  rm -rf "$PGDIR" && mkdir -p "$PGDIR" && chown postgres "$PGDIR"
  su postgres -c "$bin/initdb -D $PGDIR -A trust -U postgres" >/dev/null
  # The sample role must give its password over TCP, so that a wrong one is refused.
  su postgres -c "sed -i '1i host all velvoto 127.0.0.1/32 scram-sha-256' $PGDIR/pg_hba.conf"
  su postgres -c "$bin/pg_ctl -D $PGDIR -l $PGDIR/log -w -o '-h 127.0.0.1 -p $PGPORT -k /tmp' start" >/dev/null
  psql -h 127.0.0.1 -p "$PGPORT" -U postgres -qc "CREATE ROLE velvoto LOGIN PASSWORD 'velvoto'"
  psql -h 127.0.0.1 -p "$PGPORT" -U postgres -qc "CREATE DATABASE sample OWNER velvoto"
  [ -f "$here/data/sample.sql" ] && PGPASSWORD=velvoto psql -h 127.0.0.1 -p "$PGPORT" -U velvoto -d sample -q -f "$here/data/sample.sql" >/dev/null
fi
cat > "$ODBCINI" <<INI
[VelvoToSample]
Driver=PostgreSQL Unicode
Servername=127.0.0.1
Port=$PGPORT
Database=sample
INI
