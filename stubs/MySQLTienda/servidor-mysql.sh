#!/usr/bin/env bash
# MySQL server for the web-shop link (WEB mode, dlgInicio / dlgConfigMySQL, MySql.Data): Debian's mariadb-server,
# a private instance on 127.0.0.1 with its data in DIR, user "tienda" (password "tienda"), database "tienda"
# holding the shop tables the program writes and reads (tienda.sql beside this script, table prefix "ps").
# Non-strict SQL mode, as the shop's MySQL the code was written for: it stores '21,00' as 21 and '' as 0.
# Usage: servidor-mysql.sh start DIR [PORT]   |   servidor-mysql.sh stop DIR
# Needs: apt-get install mariadb-server (run as root).
set -u
orden=${1:-}; dir=${2:-}; port=${3:-3306}
[ -n "$orden" ] && [ -n "$dir" ] || { echo "uso: $0 start|stop DIR [PORT]" >&2; exit 2; }
aqui=$(cd "$(dirname "$0")" && pwd)
if [ "$orden" = stop ]; then
  [ -f "$dir/mariadb.pid" ] && kill "$(cat "$dir/mariadb.pid")" 2>/dev/null
  exit 0
fi
mkdir -p "$dir"
nueva=0
if [ ! -d "$dir/datos/mysql" ]; then
  mariadb-install-db --no-defaults --user=root --datadir="$dir/datos" --auth-root-authentication-method=socket --lower-case-table-names=1 > "$dir/install.log" 2>&1 || exit 1
  nueva=1
fi
mariadbd --no-defaults --user=root --datadir="$dir/datos" --socket="$dir/mysql.sock" --pid-file="$dir/mariadb.pid" \
  --port="$port" --bind-address=127.0.0.1 --skip-name-resolve --lower-case-table-names=1 --sql-mode=NO_ENGINE_SUBSTITUTION --log-error="$dir/mariadb.log" < /dev/null > "$dir/mariadbd.out" 2>&1 &
for _ in $(seq 1 100); do [ -S "$dir/mysql.sock" ] && (echo > /dev/tcp/127.0.0.1/$port) 2>/dev/null && break; sleep 0.2; done
if [ $nueva = 1 ]; then
  mariadb --no-defaults --socket="$dir/mysql.sock" -uroot <<SQL
CREATE DATABASE tienda CHARACTER SET utf8mb4;
CREATE USER 'tienda'@'127.0.0.1' IDENTIFIED BY 'tienda';
CREATE USER 'tienda'@'localhost' IDENTIFIED BY 'tienda';
GRANT ALL ON tienda.* TO 'tienda'@'127.0.0.1';
GRANT ALL ON tienda.* TO 'tienda'@'localhost';
SQL
  mariadb --no-defaults --default-character-set=utf8mb4 --socket="$dir/mysql.sock" -uroot tienda < "$aqui/tienda.sql" || exit 1
fi
