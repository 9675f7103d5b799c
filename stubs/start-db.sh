#!/usr/bin/env bash
# Stand-in for the game's database server: MariaDB on 127.0.0.1:3306 with its own data folder
# (stubs/data), the account and database that src/Config.cfg names, and stubs/schema.sql loaded
# afresh (which resets the rows). Run as root; it leaves the server running.
set -e
here=$(cd "$(dirname "$0")" && pwd)
data=$here/data
{ read -r host; read -r user; read -r pass; read -r db; } < "$here/../src/Config.cfg"
if ! mariadb-admin --socket="$data/sock" ping >/dev/null 2>&1; then
  [ -d "$data/mysql" ] || mariadb-install-db --datadir="$data" --user=root >/dev/null
  mariadbd --datadir="$data" --socket="$data/sock" --port=3306 --bind-address="$host" --user=root \
    >"$data/server.log" 2>&1 &
  for _ in $(seq 60); do
    mariadb-admin --socket="$data/sock" ping >/dev/null 2>&1 && break
    sleep 1
  done
fi
mariadb --socket="$data/sock" -u root <<SQL
CREATE DATABASE IF NOT EXISTS \`$db\`;
CREATE USER IF NOT EXISTS '$user'@'localhost' IDENTIFIED BY '$pass';
CREATE USER IF NOT EXISTS '$user'@'127.0.0.1' IDENTIFIED BY '$pass';
GRANT ALL ON \`$db\`.* TO '$user'@'localhost', '$user'@'127.0.0.1';
SQL
mariadb --socket="$data/sock" -u root "$db" < "$here/schema.sql"
