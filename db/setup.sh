#!/bin/bash
# Makes this machine's database ready: installs MariaDB when missing, starts it, creates the
# database and its user, and loads the schema. Running it again does no harm.
# Usage: db/setup.sh [database] [--fresh]   (--fresh drops the database first, as the tests want)
set -e
DB=${1:-PatientTracking}
HERE=$(cd "$(dirname "$0")" && pwd)
if ! command -v mariadbd >/dev/null && ! command -v mysqld >/dev/null; then
    apt-get update && DEBIAN_FRONTEND=noninteractive apt-get install -y mariadb-server
fi
if ! mysqladmin ping --silent 2>/dev/null; then
    service mariadb start || (mysqld_safe >/dev/null 2>&1 & sleep 5)
    for i in $(seq 30); do mysqladmin ping --silent 2>/dev/null && break; sleep 1; done
fi
[ "$2" = "--fresh" ] && mysql -e "DROP DATABASE IF EXISTS \`$DB\`"
mysql <<SQL
CREATE DATABASE IF NOT EXISTS \`$DB\` CHARACTER SET utf8mb4;
CREATE USER IF NOT EXISTS 'ptuser'@'localhost' IDENTIFIED BY 'ptuser';
CREATE USER IF NOT EXISTS 'ptuser'@'127.0.0.1' IDENTIFIED BY 'ptuser';
GRANT ALL ON \`$DB\`.* TO 'ptuser'@'localhost';
GRANT ALL ON \`$DB\`.* TO 'ptuser'@'127.0.0.1';
SQL
mysql "$DB" < "$HERE/PatientTracking.sql"
