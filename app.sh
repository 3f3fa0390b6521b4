#!/usr/bin/env bash
# The radiology appointment search: installs what is missing, builds it, and then
#   bash app.sh test    runs the tests against the database.
# Run as root (it installs Debian packages and starts PostgreSQL).
set -euo pipefail
cd "$(dirname "$0")"
PACKAGES="mono-devel libmono-system-web4.0-cil libmono-system-web-extensions4.0-cil postgresql"

install() {
  if ! dpkg -s $PACKAGES >/dev/null 2>&1; then
    apt-get update
    DEBIAN_FRONTEND=noninteractive apt-get install -y --no-install-recommends $PACKAGES
  fi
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

case "${1:-}" in
  test)
    install; database
    dotnet build tests/Tests.vbproj
    nuget=$(dotnet nuget locals global-packages --list | sed 's/^global-packages: //')
    mono "$nuget/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" tests/bin/Tests.dll
    ;;
  *)
    echo "usage: bash app.sh test" >&2
    exit 2
    ;;
esac
