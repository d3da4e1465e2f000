#!/usr/bin/env bash
# Brings up the local PostgreSQL that stands in for the Oracle server, and loads a database.
#   db/setup.sh [database] [--fresh]
# The database defaults to h1210ne. It is created and loaded when it does not exist; --fresh drops
# and rebuilds it. The role h1210ne/h1210ne matches the connection in src/INI/初期設定.xml.
set -euo pipefail
cd "$(dirname "$0")"
DB=${1:-h1210ne}
FRESH=${2:-}

if ! pg_lsclusters -h 2>/dev/null | grep -q .; then
  pg_createcluster 15 main >/dev/null
fi
if pg_lsclusters -h | awk '$1==15 && $2=="main" {print $4}' | grep -q down; then
  pg_ctlcluster 15 main start
fi
for i in $(seq 1 30); do pg_isready -q -h 127.0.0.1 -p 5432 && break; sleep 1; done

psql_admin() { runuser -u postgres -- psql -v ON_ERROR_STOP=1 -q "$@"; }

psql_admin -c "DO \$\$BEGIN IF NOT EXISTS (SELECT 1 FROM pg_roles WHERE rolname='h1210ne') THEN CREATE ROLE h1210ne LOGIN PASSWORD 'h1210ne'; END IF; END\$\$;"
if [ "$FRESH" = "--fresh" ]; then
  psql_admin -c "DROP DATABASE IF EXISTS \"$DB\" WITH (FORCE);"
fi
if [ -z "$(psql_admin -tAc "SELECT 1 FROM pg_database WHERE datname='$DB'")" ]; then
  psql_admin -c "CREATE DATABASE \"$DB\" OWNER h1210ne ENCODING 'UTF8' TEMPLATE template0;"
  PGPASSWORD=h1210ne psql -h 127.0.0.1 -U h1210ne -d "$DB" -v ON_ERROR_STOP=1 -q -f schema.sql -f data.sql
  echo "database $DB loaded"
fi
