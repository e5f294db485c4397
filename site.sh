#!/usr/bin/env bash
# Radiology Result Delivery: builds, starts and stops the site on this machine.
#   ./site.sh start   install what is missing, start PostgreSQL, load the schema and the sample
#                     records, build, start fastcgi-mono-server4 and nginx on 127.0.0.1, print the URL
#   ./site.sh stop    stop what start started (by its pid files in .run/)
#   ./site.sh test    start, run the tests (dotnet test), stop
# PORT (8080) is nginx's port, FASTCGI_PORT (9000) the Mono FastCGI server's.
set -euo pipefail
cd "$(dirname "$0")"
ROOT=$PWD
RUN=$ROOT/.run
PORT=${PORT:-8080}
FASTCGI_PORT=${FASTCGI_PORT:-9000}
URL="http://127.0.0.1:$PORT/Radiology/RadiologyResultDelivery.aspx?Module=RAD"

install_missing() {
  local missing=()
  command -v mono >/dev/null || missing+=(mono-complete)
  command -v fastcgi-mono-server4 >/dev/null || missing+=(mono-fastcgi-server4)
  command -v nginx >/dev/null || missing+=(nginx-light)
  ls /usr/lib/postgresql/*/bin/postgres >/dev/null 2>&1 || missing+=(postgresql)
  command -v npm >/dev/null || missing+=(npm)
  command -v curl >/dev/null || missing+=(curl)
  if [ ${#missing[@]} -gt 0 ]; then
    apt-get update -qq
    DEBIAN_FRONTEND=noninteractive apt-get install -y -qq "${missing[@]}" >/dev/null
  fi
}

start_postgresql() {
  local version
  version=$(ls /usr/lib/postgresql | sort -n | tail -1)
  pg_lsclusters -h | grep -q "^$version main" || pg_createcluster "$version" main >/dev/null
  if ! pg_lsclusters -h | grep -q "^$version main .* online"; then
    pg_ctlcluster "$version" main start
    head -1 "/var/run/postgresql/$version-main.pid" > "$RUN/postgresql.pid"
  fi
  local sql="runuser -u postgres -- psql -q -v ON_ERROR_STOP=1"
  $sql -c "DROP DATABASE IF EXISTS radiology WITH (FORCE)"
  $sql -tc "SELECT 1 FROM pg_roles WHERE rolname = 'radiology'" | grep -q 1 ||
    $sql -c "CREATE ROLE radiology LOGIN PASSWORD 'radiology'"
  $sql -c "CREATE DATABASE radiology OWNER radiology"
  PGPASSWORD=radiology psql -q -v ON_ERROR_STOP=1 -h 127.0.0.1 -U radiology -d radiology \
    -f src/Database/schema.sql -f stubs/sample-data.sql
}

start_site() {
  (cd src && npm ci --no-audit --no-fund --silent)
  dotnet build src/App.vbproj -nologo -v:q
  mkdir -p "$RUN/tmp"
  TMPDIR="$RUN/tmp" nohup fastcgi-mono-server4 /applications=/:"$ROOT/src" \
    /socket=tcp:127.0.0.1:"$FASTCGI_PORT" > "$RUN/fastcgi.log" 2>&1 &
  echo $! > "$RUN/fastcgi.pid"
  cat > "$RUN/nginx.conf" <<CONF
user root;
worker_processes 1;
pid $RUN/nginx.pid;
error_log $RUN/nginx-error.log;
events {}
http {
  access_log off;
  client_body_temp_path $RUN/tmp;
  fastcgi_temp_path $RUN/tmp;
  server {
    listen 127.0.0.1:$PORT;
    root $ROOT/src;
    location / {
      include /etc/nginx/fastcgi_params;
      fastcgi_param PATH_INFO "";
      fastcgi_param SCRIPT_FILENAME \$document_root\$fastcgi_script_name;
      fastcgi_pass 127.0.0.1:$FASTCGI_PORT;
    }
  }
}
CONF
  nginx -c "$RUN/nginx.conf" -p "$RUN"
  for _ in $(seq 120); do
    curl -fs -o /dev/null "http://127.0.0.1:$PORT/Login.aspx" && return 0
    sleep 1
  done
  echo "The site did not answer; see $RUN/fastcgi.log" >&2
  return 1
}

stop() {
  # TERM stops nginx and Mono at once; INT is PostgreSQL's fast shutdown.
  for name in nginx:TERM fastcgi:TERM postgresql:INT; do
    local signal=${name#*:}
    name=${name%:*}
    if [ -f "$RUN/$name.pid" ]; then
      kill -"$signal" "$(cat "$RUN/$name.pid")" 2>/dev/null || true
      rm -f "$RUN/$name.pid"
    fi
  done
}

case "${1:-start}" in
  start)
    mkdir -p "$RUN"
    stop
    install_missing
    start_postgresql
    start_site
    echo "Open $URL (sign in on the stand-in form that appears)"
    ;;
  stop)
    stop
    ;;
  test)
    "$0" start
    trap '"$0" stop' EXIT
    SITE_URL="http://127.0.0.1:$PORT" dotnet test tests/App.Tests
    ;;
  *)
    echo "usage: $0 start|stop|test" >&2
    exit 2
    ;;
esac
