#!/usr/bin/env bash
# Sets this machine up for drabeDex, then runs the tests (drabedex.sh test) or starts the
# program (drabedex.sh start). Run as root: it installs what is missing with apt, starts
# PostgreSQL, and creates the database drabedex with table CGDD when they are absent.
set -euo pipefail
cd "$(dirname "$0")"

missing=""
for package in mono-complete xvfb xauth fonts-wqy-microhei postgresql; do
    dpkg -s "$package" >/dev/null 2>&1 || missing="$missing $package"
done
if [ -n "$missing" ]; then
    apt-get update
    DEBIAN_FRONTEND=noninteractive apt-get install -y $missing
fi

version=$(ls /usr/lib/postgresql | sort -n | tail -n 1)
pg_ctlcluster "$version" main status >/dev/null || pg_ctlcluster "$version" main start
as_postgres() { su postgres -c "psql -tAc \"$1\""; }
[ "$(as_postgres "SELECT 1 FROM pg_roles WHERE rolname = 'drabedex'")" = 1 ] ||
    as_postgres "CREATE ROLE drabedex LOGIN PASSWORD 'drabedex'"
[ "$(as_postgres "SELECT 1 FROM pg_database WHERE datname = 'drabedex'")" = 1 ] ||
    as_postgres "CREATE DATABASE drabedex OWNER drabedex"
PGPASSWORD=drabedex PGOPTIONS=--client-min-messages=warning psql -h localhost -U drabedex -d drabedex -q -f src/schema.sql

display() { if [ -n "${DISPLAY:-}" ]; then "$@"; else xvfb-run -a "$@"; fi; }
case "${1:-}" in
    test) display dotnet test tests ;;
    start) dotnet build src && display mono src/bin/Debug/net48/drabeDex.exe ;;
    *) echo "usage: $0 test|start" >&2; exit 2 ;;
esac
