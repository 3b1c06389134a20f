#!/usr/bin/env bash
# Builds and starts the page and its database as start.sh does, on ports of its own (TEST_WEB_PORT, default 18080,
# and TEST_FCGI_PORT, default 19000), runs the tests through the served page, and stops what it started.
set -euo pipefail
cd "$(dirname "$0")"
export WEB_PORT=${TEST_WEB_PORT:-18080} FCGI_PORT=${TEST_FCGI_PORT:-19000}
pg_was_running=$(service postgresql status >/dev/null 2>&1 && echo yes || true)
stop() {
    kill $(cat ".run/$WEB_PORT"/*.pid 2>/dev/null) 2>/dev/null || true
    [ -n "$pg_was_running" ] || service postgresql stop >/dev/null
}
trap stop EXIT
./start.sh
SITE_URL=http://127.0.0.1:$WEB_PORT dotnet test tests/SaleAndTaxMarking.Tests.vbproj -nologo
