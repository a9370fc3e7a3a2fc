#!/bin/bash
# Stands in for SQL Server: starts Debian's PostgreSQL on 127.0.0.1, makes the calroza user and
# database that App.config names, and loads schema.sql (which starts the data afresh).
set -e
cd "$(dirname "$0")"
ver=$(ls /etc/postgresql | sort -n | tail -1)
pg_ctlcluster "$ver" main start >/dev/null 2>&1 || pg_ctlcluster "$ver" main status >/dev/null
for i in $(seq 30); do pg_isready -q -h 127.0.0.1 && break; sleep 1; done
su postgres -c "psql -qtAc \"SELECT 1 FROM pg_roles WHERE rolname='calroza'\"" | grep -q 1 ||
  su postgres -c "psql -qc \"CREATE ROLE calroza LOGIN PASSWORD 'calroza'\""
su postgres -c "psql -qtAc \"SELECT 1 FROM pg_database WHERE datname='calroza'\"" | grep -q 1 ||
  su postgres -c "createdb -O calroza calroza"
PGPASSWORD=calroza psql -q -h 127.0.0.1 -U calroza -d calroza -v ON_ERROR_STOP=1 -f schema.sql 2>&1 | grep -v "NOTICE\|drop cascades" || true
