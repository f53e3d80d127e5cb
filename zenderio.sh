#!/usr/bin/env bash
# ./zenderio.sh test   builds the module and runs its tests on a freshly made test database
# ./zenderio.sh start  builds the module and starts it (on $DISPLAY, else under xvfb-run)
set -euo pipefail
cd "$(dirname "$0")"
export MONO_IOMAP=all DOTNET_CLI_TELEMETRY_OPTOUT=1 DOTNET_NOLOGO=1

install_packages() {
    local missing=()
    command -v mono >/dev/null || missing+=(mono-complete)
    command -v xvfb-run >/dev/null || missing+=(xvfb)
    command -v xauth >/dev/null || missing+=(xauth)
    command -v pg_ctlcluster >/dev/null || missing+=(postgresql-15)
    if [ ${#missing[@]} -gt 0 ]; then
        apt-get update -qq
        DEBIAN_FRONTEND=noninteractive apt-get install -y -qq "${missing[@]}" >/dev/null
    fi
}

# Starts PostgreSQL and makes the role and the database named $1 from the .sql files;
# with "fresh" the database is made anew.
prepare_database() {
    local name=$1 fresh=${2:-}
    pg_ctlcluster 15 main status >/dev/null 2>&1 || pg_ctlcluster 15 main start
    runuser -u postgres -- psql -qtAc "SELECT 1 FROM pg_roles WHERE rolname = 'zenderio'" | grep -q 1 ||
        runuser -u postgres -- psql -qc "CREATE ROLE zenderio LOGIN PASSWORD 'zenderio'"
    [ "$fresh" = fresh ] && runuser -u postgres -- psql -qc "DROP DATABASE IF EXISTS $name"
    if ! runuser -u postgres -- psql -qtAc "SELECT 1 FROM pg_database WHERE datname = '$name'" | grep -q 1; then
        runuser -u postgres -- psql -qc "CREATE DATABASE $name OWNER zenderio"
        for f in stubs/Database/*.sql src/Database/*.sql; do
            PGPASSWORD=zenderio psql -q -v ON_ERROR_STOP=1 -h localhost -U zenderio -d "$name" -f "$f"
        done
    fi
}

case "${1:-}" in
    test)
        install_packages
        prepare_database zenderio_test fresh
        dotnet build tests -v q -nologo -clp:ErrorsOnly
        if [ -n "${DISPLAY:-}" ]; then dotnet test tests --no-build; else xvfb-run -a dotnet test tests --no-build; fi
        ;;
    start)
        install_packages
        prepare_database zenderio
        dotnet build src -v q -nologo -clp:ErrorsOnly
        if [ -n "${DISPLAY:-}" ]; then mono src/bin/Debug/net48/ZendeRio.exe; else xvfb-run -a mono src/bin/Debug/net48/ZendeRio.exe; fi
        ;;
    *)
        echo "usage: $0 test|start" >&2
        exit 2
        ;;
esac
