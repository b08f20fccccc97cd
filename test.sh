#!/usr/bin/env bash
# Prépare la machine (Mono, Xvfb, PostgreSQL et la base Northwind), construit et lance les tests.
set -euo pipefail
cd "$(dirname "$0")"
dpkg -s mono-complete xvfb xauth postgresql >/dev/null 2>&1 ||
    { apt-get update && DEBIAN_FRONTEND=noninteractive apt-get install -y mono-complete xvfb xauth postgresql; }
# Un fichier verrou resté d'un serveur arrêté bloque le démarrage quand son PID est repris par un autre processus.
pg_isready -q -h localhost || { rm -f /var/run/postgresql/.s.PGSQL.5432.lock; service postgresql start; }
su postgres -c "psql -tAc \"SELECT 1 FROM pg_roles WHERE rolname = 'vbtour'\"" | grep -q 1 ||
    su postgres -c "psql -c \"CREATE ROLE vbtour LOGIN PASSWORD 'vbtour'\""
su postgres -c "dropdb --if-exists northwind && createdb -O vbtour northwind"
PGPASSWORD=vbtour psql -q -h localhost -U vbtour -d northwind -f src/Northwind.sql
timeout 900 xvfb-run -a dotnet test tests
