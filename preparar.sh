#!/usr/bin/env bash
# Prepara a máquina para compilar, testar e executar o SincronizandoCombobox (como root):
# instala o Mono e o Xvfb se faltarem, inicia o PostgreSQL, cria o usuário e o banco
# "sincronizando" e carrega src/BancoDados.sql. Pode ser executado mais de uma vez.
set -euo pipefail
cd "$(dirname "$0")"

if ! command -v mono >/dev/null || ! command -v xvfb-run >/dev/null; then
    apt-get update -qq
    DEBIAN_FRONTEND=noninteractive apt-get install -y -qq mono-complete xvfb xauth >/dev/null
fi

pg_lsclusters -h | grep online >/dev/null || pg_ctlcluster 15 main start

psql_postgres() { runuser -u postgres -- psql -v ON_ERROR_STOP=1 -qtA "$@"; }
[ -n "$(psql_postgres -c "SELECT 1 FROM pg_roles WHERE rolname = 'sincronizando'")" ] ||
    psql_postgres -c "CREATE ROLE sincronizando LOGIN PASSWORD 'sincronizando'"
[ -n "$(psql_postgres -c "SELECT 1 FROM pg_database WHERE datname = 'sincronizando'")" ] ||
    psql_postgres -c "CREATE DATABASE sincronizando OWNER sincronizando ENCODING 'UTF8' TEMPLATE template0"

PGPASSWORD=sincronizando psql -v ON_ERROR_STOP=1 -q -h localhost -U sincronizando -d sincronizando \
    -c "SET client_min_messages = warning" -f src/BancoDados.sql
