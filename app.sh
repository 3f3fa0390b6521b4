#!/usr/bin/env bash
# The radiology appointment search: installs what is missing, builds it, and then
#   bash app.sh start   serves it on http://127.0.0.1:$PORT/ until stopped (Ctrl-C);
#   bash app.sh test    serves it, runs the tests against it and the database, and stops it.
# Run as root (it installs Debian packages and starts PostgreSQL).
set -euo pipefail
cd "$(dirname "$0")"
ROOT=$PWD
PORT=${PORT:-8080}
FASTCGI_PORT=${FASTCGI_PORT:-9000}
RUN=$ROOT/.run
PACKAGES="mono-devel libmono-system-web4.0-cil libmono-system-web-extensions4.0-cil mono-fastcgi-server4 nginx postgresql curl"

install() {
  if ! dpkg -s $PACKAGES >/dev/null 2>&1; then
    apt-get update
    DEBIAN_FRONTEND=noninteractive apt-get install -y --no-install-recommends $PACKAGES
  fi
  npm ci --no-audit --no-fund
  dotnet build src/App.vbproj
}

# PostgreSQL, standing in for the hospital database: the database of web.config, made with the schema when missing.
database() {
  local version psql="runuser -u postgres -- psql -q -tA"
  version=$(ls /usr/lib/postgresql | sort -n | tail -n 1)
  pg_ctlcluster "$version" main status >/dev/null || pg_ctlcluster "$version" main start
  $psql -c "SELECT 1 FROM pg_roles WHERE rolname = 'radiology'" | grep -q 1 ||
    $psql -c "CREATE ROLE radiology LOGIN PASSWORD 'radiology'"
  if ! $psql -c "SELECT 1 FROM pg_database WHERE datname = 'radiology'" | grep -q 1; then
    $psql -c "CREATE DATABASE radiology OWNER radiology"
    PGPASSWORD=radiology psql -q -h 127.0.0.1 -U radiology -d radiology -v ON_ERROR_STOP=1 -f src/App_Data/schema.sql
  fi
}

# The host: Debian's mono-fastcgi-server4 behind Debian's nginx, both on 127.0.0.1.
serve() {
  mkdir -p "$RUN"
  cat > "$RUN/nginx.conf" <<CONF
daemon off;
pid $RUN/nginx.pid;
error_log $RUN/nginx-error.log;
events {}
http {
  access_log $RUN/nginx-access.log;
  client_body_temp_path $RUN;
  fastcgi_temp_path $RUN;
  proxy_temp_path $RUN;
  uwsgi_temp_path $RUN;
  scgi_temp_path $RUN;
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
  fastcgi-mono-server4 /applications=/:"$ROOT/src/" /socket=tcp:127.0.0.1:"$FASTCGI_PORT" > "$RUN/fastcgi.log" 2>&1 &
  nginx -c "$RUN/nginx.conf" &
  trap 'kill $(jobs -p) 2>/dev/null' EXIT
  for _ in $(seq 60); do
    curl -s -o /dev/null -f "http://127.0.0.1:$PORT/SignIn.aspx" && return 0
    sleep 1
  done
  echo "the site did not answer on port $PORT" >&2
  return 1
}

case "${1:-}" in
  start)
    install; database; serve
    echo "Open http://127.0.0.1:$PORT/SignIn.aspx?UserCode=USER&Date=$(date +%d/%m/%Y)  (the sign-in stand-in; Ctrl-C stops)"
    wait
    ;;
  test)
    install; database; serve
    dotnet build tests/Tests.vbproj
    nuget=$(dotnet nuget locals global-packages --list | sed 's/^global-packages: //')
    SITE_URL="http://127.0.0.1:$PORT/" mono "$nuget/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" tests/bin/Tests.dll
    ;;
  *)
    echo "usage: bash app.sh start|test" >&2
    exit 2
    ;;
esac
