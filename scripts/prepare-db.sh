#!/usr/bin/env bash
# Prepares MariaDB on this machine for the program: installs and starts it when absent, with
# lower_case_table_names=1 (the code names tables in mixed case), then creates the main database
# with src/schema.sql, the sibling stand-in database of stubs/, and the database users.
# Usage: scripts/prepare-db.sh [database]   (default d3services_1; user and password from DB_USER/DB_PASS)
set -euo pipefail
here=$(cd "$(dirname "$0")/.." && pwd)
DB=${1:-d3services_1}
DB_USER=${DB_USER:-servicios}
DB_PASS=${DB_PASS:-servicios}
if ! command -v mariadbd >/dev/null 2>&1; then
  apt-get update -qq && DEBIAN_FRONTEND=noninteractive apt-get install -y -qq mariadb-server >/dev/null
fi
conf=/etc/mysql/mariadb.conf.d/99-servicios.cnf
if [ ! -f "$conf" ]; then
  printf '[mysqld]\nlower_case_table_names=1\n' > "$conf"
  service mariadb stop >/dev/null 2>&1 || true
fi
mariadb -e 'select 1' >/dev/null 2>&1 || service mariadb start >/dev/null
for i in $(seq 30); do mariadb -e 'select 1' >/dev/null 2>&1 && break; sleep 1; done
mariadb <<SQL
CREATE DATABASE IF NOT EXISTS \`$DB\` CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci;
CREATE USER IF NOT EXISTS '$DB_USER'@'localhost' IDENTIFIED BY '$DB_PASS';
GRANT ALL PRIVILEGES ON *.* TO '$DB_USER'@'localhost';
CREATE USER IF NOT EXISTS 'root_dordabex'@'localhost' IDENTIFIED BY '<CLIENTES_DB_PASSWORD>';
GRANT SELECT ON \`dordabex\\_dbase\`.* TO 'root_dordabex'@'localhost';
SQL
mariadb "$DB" < "$here/src/schema.sql"
mariadb -e "UPDATE fijos SET hempresaf='MI TALLER DE SERVICIOS' WHERE hempresaf='';" "$DB"
mariadb < "$here/stubs/dordabex_dbase/dordabex_dbase.sql"
echo "MariaDB ready: database $DB, user $DB_USER"
