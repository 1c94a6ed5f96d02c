#!/usr/bin/env bash
# Set-up shared by test.sh and start.sh, as root on this machine kind: installs Mono, Xvfb,
# PostgreSQL and openssl (the tests make a certificate with it) where missing, starts PostgreSQL,
# loads the stand-in database and builds everything.
set -euo pipefail
cd "$(dirname "$0")/.."

if ! command -v mono >/dev/null || ! command -v xvfb-run >/dev/null || ! command -v pg_ctlcluster >/dev/null \
   || ! command -v openssl >/dev/null; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq mono-complete xvfb xauth postgresql openssl >/dev/null
fi

read -r pg_version pg_cluster _ < <(pg_lsclusters -h | head -n 1)
pg_ctlcluster "$pg_version" "$pg_cluster" status >/dev/null 2>&1 || pg_ctlcluster "$pg_version" "$pg_cluster" start
su postgres -c "psql -q -v ON_ERROR_STOP=1" < stubs/database.sql

dotnet build -nologo -v q src/samp1.vbproj
dotnet build -nologo -v q tests/Tests.vbproj
