#!/usr/bin/env bash
# Builds everything and runs the tests against a site of their own: a copy of src/ on test ports with a fresh
# database file, started with start.sh and ended when the tests are done. Exits non-zero when a build or a test fails.
set -euo pipefail
top=$(cd "$(dirname "$0")" && pwd); cd "$top"
export PORT=${TEST_PORT:-18080} FCGI_PORT=${TEST_FCGI_PORT:-19000} DB_PORT=${TEST_DB_PORT:-14331}
export RUN_DIR=$top/run/test SITE_DIR=$top/run/test/site
dotnet build beldaria.sln
[ -f "$RUN_DIR/fastcgi.pid" ] && ./start.sh stop
rm -rf "$RUN_DIR"; mkdir -p "$SITE_DIR"
cp -r src/. "$SITE_DIR"; rm -rf "$SITE_DIR/obj"
sed -i "s/127.0.0.1,14330/127.0.0.1,$DB_PORT/" "$SITE_DIR/web.config"
./start.sh
trap './start.sh stop' EXIT
export SITE_URL=http://127.0.0.1:$PORT/ DB_CONNECTION="Data Source=127.0.0.1,$DB_PORT;User ID=beldaria;Password=beldaria"
for i in $(seq 100); do curl -sf -o /dev/null "${SITE_URL}validar.aspx" && break; sleep 0.3; done
rc=0; dotnet test tests --no-build 2>&1 | tee "$RUN_DIR/tests.log" || rc=$?
sed -nE 's/.*Failed: +([0-9]+), Passed: +([0-9]+).*/\2 passed, \1 failed/p' "$RUN_DIR/tests.log" | tail -n 1
exit $rc
