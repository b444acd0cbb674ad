#!/usr/bin/env bash
# Makes the local databases on this machine's MariaDB (starting it when it is not running): the
# stand-in for the vendor's model database (stubs/modelo/gdmodelo2.sql, loaded afresh) and the shop
# database `veltatia` with the user and password that cBancoDados.OpenBD defaults to. The shop's
# tables are then made by the program itself at start-up, from the model (table sync).
set -e
cd "$(dirname "$0")"
# The program names some tables with capitals (Empresas, Usuarios), as a Windows server allows.
cnf=/etc/mysql/mariadb.conf.d/99-corcel.cnf
if [ ! -f "$cnf" ]; then
  printf '[mysqld]\nlower_case_table_names=1\n' > "$cnf"
  service mariadb stop >/dev/null 2>&1 || true
fi
if ! mysqladmin ping --silent >/dev/null 2>&1; then
  service mariadb start >/dev/null || service mysql start >/dev/null
  for i in $(seq 30); do mysqladmin ping --silent >/dev/null 2>&1 && break; sleep 1; done
fi
mysql < stubs/modelo/gdmodelo2.sql
mysql <<'SQL'
CREATE DATABASE IF NOT EXISTS veltatia CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci;
CREATE USER IF NOT EXISTS 'app_user'@'localhost' IDENTIFIED BY '<db-password>';
CREATE USER IF NOT EXISTS 'app_user'@'127.0.0.1' IDENTIFIED BY '<db-password>';
GRANT ALL PRIVILEGES ON `veltatia%`.* TO 'app_user'@'localhost';
GRANT ALL PRIVILEGES ON `veltatia%`.* TO 'app_user'@'127.0.0.1';
FLUSH PRIVILEGES;
SQL
