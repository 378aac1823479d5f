#!/usr/bin/env bash
# Creates the program's database and user on the local MariaDB server, then loads the schema and the seed.
set -e
cd "$(dirname "$0")"
mariadb -e "DROP DATABASE IF EXISTS ebookreader; CREATE DATABASE ebookreader;
  CREATE USER IF NOT EXISTS 'ebookreader'@'localhost' IDENTIFIED BY 'ebookreader';
  GRANT ALL ON ebookreader.* TO 'ebookreader'@'localhost';"
mariadb ebookreader < schema.sql
mariadb ebookreader < seed.sql
