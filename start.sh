#!/usr/bin/env bash
# Builds the site, loads db/schema.sql and db/sample.sql, and serves the site on http://127.0.0.1:8080/.
# Stop it with: kill $(cat .run/*.pid)
set -euo pipefail
cd "$(dirname "$0")"
dotnet build src/App.vbproj
dotnet build stubs/Stubs.vbproj
db/setup.sh
PGPASSWORD=cas PGOPTIONS='-c client_min_messages=warning' \
    psql -h 127.0.0.1 -U cas -d cas -v ON_ERROR_STOP=1 -q -f db/schema.sql -f db/sample.sql
./site.sh 8080 9000 .run
echo "Serving http://127.0.0.1:8080/Insurance/DLRemarksEntry.aspx (see README.md for the OP and IP addresses)"
