#!/bin/bash
# Installs the Debian packages the site needs, starts PostgreSQL and (re)creates the database
# with its schema and sample data.
set -euo pipefail
cd "$(dirname "$0")/.."
export DEBIAN_FRONTEND=noninteractive
apt-get update -qq
apt-get install -y -qq postgresql llvm nginx-light mono-fastcgi-server4 libmono-system-web-extensions4.0-cil >/dev/null
pg_ctlcluster 15 main status >/dev/null || pg_ctlcluster 15 main start
su postgres -c "psql -q -c 'DROP DATABASE IF EXISTS cas WITH (FORCE)' -c 'DROP ROLE IF EXISTS cas' \
    -c \"CREATE ROLE cas LOGIN PASSWORD 'cas'\" -c 'CREATE DATABASE cas OWNER cas'"
PGPASSWORD=cas psql -q -h 127.0.0.1 -U cas -d cas -v ON_ERROR_STOP=1 -f src/App_Data/Schema.sql -f src/App_Data/SampleData.sql
