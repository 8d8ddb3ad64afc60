#!/bin/bash
# Stand-in setup of the databases that the program sits beside, on this machine: starts MariaDB
# where it isn't running, creates the account that CDBUtil's two-argument EstablishConnection uses
# (posuser), and loads the POS database (posdb: the program's schema and the POS stand-in tables)
# and the hotel system's stand-in database (hotel). Run it as root.
set -e
here=$(cd "$(dirname "$0")" && pwd)
if ! mysqladmin ping --silent >/dev/null 2>&1; then
    service mariadb start >/dev/null
fi
for _ in $(seq 30); do mysqladmin ping --silent >/dev/null 2>&1 && break; sleep 1; done
mysql -uroot <<'SQL'
CREATE USER IF NOT EXISTS 'posuser'@'localhost' IDENTIFIED BY 'pospassword';
CREATE USER IF NOT EXISTS 'posuser'@'%' IDENTIFIED BY 'pospassword';
GRANT ALL PRIVILEGES ON *.* TO 'posuser'@'localhost';
GRANT ALL PRIVILEGES ON *.* TO 'posuser'@'%';
CREATE DATABASE IF NOT EXISTS posdb;
CREATE DATABASE IF NOT EXISTS hotel;
SQL
mysql -uroot posdb < "$here/../src/PMSCMCSchema.sql"
mysql -uroot posdb < "$here/POSSchema.sql"
mysql -uroot hotel < "$here/HotelSchema.sql"
