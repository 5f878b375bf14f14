#!/usr/bin/env bash
# Makes the local MariaDB ready, as root over its socket: the user qualevik (password qualevik)
# and the databases the settings name (qualevik, hmis01, emr, cs2002), each with schema.sql.
set -e
here="$(cd "$(dirname "$0")" && pwd)"
for host in localhost 127.0.0.1; do
  mysql -e "CREATE USER IF NOT EXISTS 'qualevik'@'$host' IDENTIFIED BY 'qualevik'; GRANT ALL ON *.* TO 'qualevik'@'$host';"
done
for db in qualevik hmis01 emr cs2002; do
  mysql -e "CREATE DATABASE IF NOT EXISTS $db"
  mysql "$db" < "$here/schema.sql"
done
