#!/usr/bin/env bash
# Stand-in for an Oracle schema: starts the local PostgreSQL (Debian's cluster) and creates the
# database SERVICE, owned by USER with PASSWORD, holding oracle-dictionary.sql and then each
# further SQL file given. An existing database of that name is dropped first.
# Usage (as root): stubs/oracle-db.sh SERVICE USER PASSWORD [FILE.sql ...]
set -e
here=$(cd "$(dirname "$0")" && pwd)
service=$1 user=$2 password=$3
shift 3
cluster=$(pg_lsclusters -h | awk 'NR==1 {print $1" "$2}')
pg_ctlcluster $cluster start >/dev/null 2>&1 || true
runuser -u postgres -- psql -v ON_ERROR_STOP=1 -q -v service="$service" -v user="$user" -v password="$password" <<'SQL'
SET client_min_messages = warning;
DROP DATABASE IF EXISTS :"service";
SELECT format('CREATE ROLE %I LOGIN', :'user') WHERE NOT EXISTS (SELECT FROM pg_roles WHERE rolname = :'user') \gexec
ALTER ROLE :"user" PASSWORD :'password';
CREATE DATABASE :"service" OWNER :"user";
SQL
for file in "$here/oracle-dictionary.sql" "$@"; do
  PGPASSWORD=$password psql -v ON_ERROR_STOP=1 -q -h localhost -U "$user" -d "$service" -f "$file"
done
