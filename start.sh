#!/usr/bin/env bash
# Starts the site: builds, then the SQL Server stand-in, fastcgi-mono-server4 and nginx on 127.0.0.1,
# and prints the URL of Login.aspx.  `start.sh stop` stops what the run folder's pid files name.
# Environment (defaults):
#   SAV72_HTTP_PORT (8072)  SAV72_RUN (/tmp/sav72: pids, logs, socket, nginx.conf)
#   SAV72_DB (SAV72Pedidos/db/DBSAV71.sqlite, made from DBSAV71.sql when missing)
#   MONO_REGISTRY_PATH (SAV72Pedidos/registry; its Server value gives the stand-in's port)
#   SAV72_DEMO=1 builds the DEMO site (DESARROLLO=True)
#   SAV72_BUILD=0: the caller has built the site and holds /tmp/sav72-build.lock (the test fixture);
#     only a missing stand-in is built, without taking the lock.
set -euo pipefail
ROOT=$(cd "$(dirname "$0")" && pwd)
SITE=$ROOT/SAV72Pedidos/src
RUN=${SAV72_RUN:-/tmp/sav72}
PORT=${SAV72_HTTP_PORT:-8072}
DB=${SAV72_DB:-$ROOT/SAV72Pedidos/db/DBSAV71.sqlite}
export MONO_REGISTRY_PATH=${MONO_REGISTRY_PATH:-$ROOT/SAV72Pedidos/registry}
export MONO_IOMAP=all
STANDIN=$ROOT/stubs/SqlServer/bin/SqlServer.exe
URL=http://127.0.0.1:$PORT/Login.aspx

vivo() { [ -f "$RUN/$1.pid" ] && kill -0 "$(cat "$RUN/$1.pid")" 2>/dev/null; }

detener() {
  local p pid
  for p in nginx fastcgi sqlserver; do
    if vivo $p; then
      pid=$(cat "$RUN/$p.pid")
      kill "$pid" 2>/dev/null || true
      for _ in $(seq 50); do kill -0 "$pid" 2>/dev/null || break; sleep 0.2; done
      kill -9 "$pid" 2>/dev/null || true
    fi
    rm -f "$RUN/$p.pid"
  done
  rm -f "$RUN/fastcgi.sock"
}

falla() {
  echo "start.sh: $1" >&2
  [ -n "${2:-}" ] && [ -f "$2" ] && tail -n 20 "$2" >&2
  detener
  exit 1
}

if [ "${1:-}" = stop ]; then detener; echo "stopped ($RUN)"; exit 0; fi
if vivo nginx; then echo "already running ($RUN): $URL"; exit 0; fi
mkdir -p "$RUN/nginx-temp"
RUN=$(cd "$RUN" && pwd)
case "$DB" in /*) ;; *) DB=$ROOT/$DB ;; esac

# build
DEMO=false; [ "${SAV72_DEMO:-0}" = 1 ] && DEMO=true
if [ "${SAV72_BUILD:-1}" != 0 ]; then
  flock /tmp/sav72-build.lock dotnet build "$SITE" -nologo -v q -p:Demo=$DEMO
  flock /tmp/sav72-build.lock dotnet build "$ROOT/stubs/SqlServer" -nologo -v q
elif [ ! -f "$STANDIN" ]; then
  dotnet build "$ROOT/stubs/SqlServer" -nologo -v q
fi

# folders the settings in web.config name (DirGrabalog, DirPdf)
mkdir -p "$SITE/App_Data" "$SITE/cgi-bin/SAV7-2/DRADAZO/imgdbCFD"

# SQL Server stand-in on the port of the registry's Server value
VALUES=$MONO_REGISTRY_PATH/LocalMachine/software/odbc/odbc.ini/bdsav7-1/values.xml
DBPORT=$(sed -n 's/.*,[[:space:]]*\([0-9][0-9]*\)[[:space:]]*<.*/\1/p' "$VALUES" | head -n 1)
[ -n "$DBPORT" ] || falla "no port in the Server value of $VALUES"
mono "$STANDIN" "$DBPORT" "$DB" "$ROOT/SAV72Pedidos/db/DBSAV71.sql" >"$RUN/sqlserver.log" 2>&1 </dev/null &
echo $! >"$RUN/sqlserver.pid"
for _ in $(seq 300); do
  grep -q "listening on" "$RUN/sqlserver.log" && break
  vivo sqlserver || falla "the SQL Server stand-in ended" "$RUN/sqlserver.log"
  sleep 0.2
done
grep -q "listening on" "$RUN/sqlserver.log" || falla "the SQL Server stand-in did not start" "$RUN/sqlserver.log"

# fastcgi-mono-server4 for the site root
rm -f "$RUN/fastcgi.sock"
(cd "$SITE" && exec fastcgi-mono-server4 --applications=/:"$SITE" --root="$SITE" --socket=unix \
  --filename="$RUN/fastcgi.sock" --printlog --loglevels=Standard) >"$RUN/fastcgi.log" 2>&1 </dev/null &
echo $! >"$RUN/fastcgi.pid"
for _ in $(seq 300); do
  [ -S "$RUN/fastcgi.sock" ] && break
  vivo fastcgi || falla "fastcgi-mono-server4 ended" "$RUN/fastcgi.log"
  sleep 0.2
done
[ -S "$RUN/fastcgi.sock" ] || falla "fastcgi-mono-server4 did not start" "$RUN/fastcgi.log"

# nginx from the template
sed -e "s|@RUN@|$RUN|g" -e "s|@PORT@|$PORT|g" -e "s|@ROOT@|$SITE|g" -e "s|@USER@|$(id -un)|g" \
  "$ROOT/SAV72Pedidos/nginx.conf.template" >"$RUN/nginx.conf"
nginx -p "$RUN" -e "$RUN/nginx-error.log" -c "$RUN/nginx.conf" >>"$RUN/nginx-error.log" 2>&1 </dev/null \
  || falla "nginx did not start" "$RUN/nginx-error.log"

# wait for the first answer of ASP.NET (the first request compiles the page)
for _ in $(seq 180); do
  code=$(curl -s -o /dev/null -w '%{http_code}' --max-time 60 "$URL" || true)
  case "$code" in 000|502|503|504) sleep 1 ;; *) break ;; esac
done
case "$code" in 000|502|503|504) falla "the site does not answer ($code)" "$RUN/fastcgi.log" ;; esac
echo "$URL"
