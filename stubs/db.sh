#!/usr/bin/env bash
# Stand-in for SQL Server: installs PostgreSQL where it is missing, starts it, and loads the Northwind sample.
set -e
sql=$(dirname "$(readlink -f "$0")")/northwind.sql
command -v pg_ctlcluster >/dev/null || { apt-get update; DEBIAN_FRONTEND=noninteractive apt-get install -y postgresql; }
cluster=$(pg_lsclusters -h | awk 'NR == 1 { print $1 " " $2 }')
pg_ctlcluster $cluster start >/dev/null 2>&1 || pg_lsclusters -h | grep -q online
cd /tmp
su postgres -c "psql -qtc \"SELECT 1 FROM pg_roles WHERE rolname = 'northwind'\"" | grep -q 1 ||
  su postgres -c "psql -qc \"CREATE ROLE northwind LOGIN PASSWORD 'northwind'\""
su postgres -c "psql -qtc \"SELECT 1 FROM pg_database WHERE datname = 'northwind'\"" | grep -q 1 ||
  su postgres -c "createdb -O northwind northwind"
PGPASSWORD=northwind psql -q -h 127.0.0.1 -U northwind -d northwind -v ON_ERROR_STOP=1 -f "$sql"
