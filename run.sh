#!/usr/bin/env bash
# Starts the program under Mono on its local PostgreSQL database, made from src/schema.sql when
# missing. "./run.sh test" builds and runs the tests instead, on a database of their own made anew.
set -e
cd "$(dirname "$0")"
export PATH="$(ls -d /usr/lib/postgresql/*/bin | tail -n 1):$PATH" MONO_IOMAP=all
export PGDATA="${PGDATA:-/var/tmp/estadisticas-pg}" PGPORT=5433 PGHOST=localhost PGUSER=postgres
as_postgres() { if [ "$(id -u)" = 0 ]; then su postgres -s /bin/sh -c "$*"; else sh -c "$*"; fi; }
if [ ! -f "$PGDATA/PG_VERSION" ]; then
    mkdir -p "$PGDATA"
    [ "$(id -u)" = 0 ] && chown postgres "$PGDATA"
    as_postgres "initdb -D '$PGDATA' -A trust -U postgres >/dev/null"
fi
if ! pg_isready -q; then
    # Lock files left by a server that was killed would name a live process and stop the start.
    rm -f "$PGDATA/postmaster.pid" "$PGDATA/.s.PGSQL.$PGPORT.lock"
    as_postgres "pg_ctl -D '$PGDATA' -o '-p $PGPORT -k $PGDATA' -l '$PGDATA/log' -w start >/dev/null"
fi
database() {
    if ! psql -d postgres -Atc "SELECT 1 FROM pg_database WHERE datname = '$1'" | grep -q 1; then
        createdb "$1" && psql -q -d "$1" -v ON_ERROR_STOP=1 -f src/schema.sql
    fi
}
if [ "$1" = test ]; then
    dropdb --if-exists estadisticas_pruebas
    database estadisticas_pruebas
    dotnet build tests -c Release -v q -nologo
    xvfb-run -a mono ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe tests/bin/Release/net48/Estadisticas.Tests.dll
else
    database estadisticas
    dotnet build src -c Release -v q -nologo
    cd src/bin/Release/net48
    if [ -n "$DISPLAY" ]; then mono Estadisticas.exe; else xvfb-run -a mono Estadisticas.exe; fi
fi
