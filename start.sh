#!/usr/bin/env bash
# Starts the site: the SQL Server stand-in, Mono's fastcgi server and nginx, and prints the address.
# A second call (or `./start.sh stop`) ends what the first started, by process id.
# Settings: PORT (8080), FCGI_PORT (9000), DB_PORT (14330, as in src/web.config), SITE_DIR (src), RUN_DIR (run/site), DB_FILE (RUN_DIR/beldaria.db).
set -eu
top=$(cd "$(dirname "$0")" && pwd)
PORT=${PORT:-8080}; FCGI_PORT=${FCGI_PORT:-9000}; DB_PORT=${DB_PORT:-14330}
SITE_DIR=$(cd "${SITE_DIR:-$top/src}" && pwd); RUN_DIR=${RUN_DIR:-$top/run/site}
DB_FILE=${DB_FILE:-$RUN_DIR/beldaria.db}

stop() {
    [ -f "$RUN_DIR/nginx.pid" ] && kill "$(cat "$RUN_DIR/nginx.pid")" 2>/dev/null || true
    for p in fastcgi sqlserver; do
        [ -f "$RUN_DIR/$p.pid" ] && kill "$(cat "$RUN_DIR/$p.pid")" 2>/dev/null || true
        rm -f "$RUN_DIR/$p.pid"
    done
    rm -f "$RUN_DIR/nginx.pid"
}
if [ "${1:-}" = stop ] || [ -f "$RUN_DIR/fastcgi.pid" ]; then stop; echo "stopped"; exit 0; fi

mkdir -p "$RUN_DIR/tmp"
dotnet "$top/stubs/sqlserver/bin/sqlserver.dll" "$DB_PORT" "$DB_FILE" "$top/src/App_Data" >"$RUN_DIR/sqlserver.log" 2>&1 &
echo $! >"$RUN_DIR/sqlserver.pid"
PATH="$top/tools:$PATH" MONO_IOMAP=all fastcgi-mono-server4 /applications=/:"$SITE_DIR" \
    /socket=tcp /address=127.0.0.1 /port="$FCGI_PORT" >"$RUN_DIR/fastcgi.log" 2>&1 &
echo $! >"$RUN_DIR/fastcgi.pid"
sed -e "s|@RUN_DIR@|$RUN_DIR|g" -e "s|@PORT@|$PORT|g" -e "s|@FCGI_PORT@|$FCGI_PORT|g" -e "s|@SITE_DIR@|$SITE_DIR|g" "$top/tools/nginx.conf" >"$RUN_DIR/nginx.conf"
nginx -p "$RUN_DIR" -c "$RUN_DIR/nginx.conf" -e "$RUN_DIR/nginx-error.log"
echo "site: http://127.0.0.1:$PORT/validar.aspx"
