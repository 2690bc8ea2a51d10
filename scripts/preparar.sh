#!/usr/bin/env bash
# Installs from Debian what the program and its tests need, starts PostgreSQL and creates the
# program's database, datos, from src/Datos/Datos.sql when it is missing. Run as root.
set -euo pipefail
cd "$(dirname "$0")/.."
paquetes="mono-runtime mono-devel libmono-system-windows-forms4.0-cil libmono-system-data4.0-cil xvfb xauth postgresql"
if ! dpkg -s $paquetes > /dev/null 2>&1; then
    apt-get update -qq
    DEBIAN_FRONTEND=noninteractive apt-get install -y -qq --no-install-recommends $paquetes > /dev/null
fi
# A server ended by force at the close of an earlier run leaves its socket's lock file behind, and a
# new server refuses to start while the old process lingers.
su postgres -c "pg_isready -q" || rm -f /var/run/postgresql/.s.PGSQL.*.lock
service postgresql start
until su postgres -c "pg_isready -q"; do sleep 1; done
usuario=${PGUSER:-$(whoami)}
su postgres -c "psql -tAc \"SELECT 1 FROM pg_roles WHERE rolname = '$usuario'\"" | grep -q 1 || su postgres -c "createuser -s $usuario"
if ! psql -d postgres -tAc "SELECT 1 FROM pg_database WHERE datname = 'datos'" | grep -q 1; then
    createdb datos
    psql -q -v ON_ERROR_STOP=1 -d datos -f src/Datos/Datos.sql
fi
