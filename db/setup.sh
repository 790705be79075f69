#!/usr/bin/env bash
# Starts Debian's PostgreSQL cluster and creates the role and database that web.config names (cas/cas).
set -euo pipefail
ver=$(pg_lsclusters -h | awk 'NR==1 {print $1}')
pg_ctlcluster "$ver" main start >/dev/null 2>&1 || true
as_pg() { su postgres -c "$1"; }
as_pg "psql -tAc \"SELECT 1 FROM pg_roles WHERE rolname = 'cas'\"" | grep -q 1 ||
    as_pg "psql -qc \"CREATE ROLE cas LOGIN PASSWORD 'cas'\""
as_pg "psql -tAc \"SELECT 1 FROM pg_database WHERE datname = 'cas'\"" | grep -q 1 ||
    as_pg "createdb -O cas cas"
