#!/bin/bash
# As root, PostgreSQL running: role and database xg (password xg), then schema.sql.
cd "$(dirname "$0")"
su postgres -c "psql -qc \"create role xg login password 'xg'\"; createdb -O xg xg" 2>/dev/null
PGPASSWORD=xg psql -q -v ON_ERROR_STOP=1 -h localhost -U xg xg -f schema.sql
