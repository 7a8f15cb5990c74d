#!/usr/bin/env bash
# Stand-in for the four sites' SQL Server hosts: starts MariaDB on loopback, points the host names
# that the settings name at 127.0.0.1, makes login sa with the settings' password text and loads
# src/schema.sql into each site's catalog. Safe to run again.
set -e
cd "$(dirname "$0")/.."
grep -q sqlhost0.example /etc/hosts || echo "127.0.0.1 sqlhost0.example sqlhost1.example sqlhost2.example sqlhost3.example sqlhost4.example" >> /etc/hosts
mysqladmin ping >/dev/null 2>&1 || service mariadb start
mysql -uroot -e "CREATE USER IF NOT EXISTS 'sa'@'%' IDENTIFIED BY '<password>'; GRANT ALL ON *.* TO 'sa'@'%';"
for db in AlviRex AlviRex_WELLGROW AlviRex_BLANKING AlviRex_NAVA; do
  mysql -uroot -e "CREATE DATABASE IF NOT EXISTS $db"
  mysql -uroot "$db" < src/schema.sql
done
