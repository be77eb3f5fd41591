#!/bin/bash
# Starts or stops the project's MariaDB: a data dir inside the checkout (.db/, git-ignored), 127.0.0.1:3307.
#   db.sh start   start it (first time: create the data dir, the database and its user, load schema.sql and seed.sql)
#   db.sh reload  drop and load schema.sql and seed.sql again
#   db.sh stop    stop it by its PID
set -e
here=$(cd "$(dirname "$0")" && pwd)
root=$(cd "$here/../.." && pwd)
data="$root/.db/data"; sock="$root/.db/mysql.sock"; pidf="$root/.db/mariadbd.pid"
port=3307; dbname=regpes; dbuser=regpes; dbpass=regpes
sql() { mariadb --no-defaults -uroot --socket="$sock" "$@"; }
load() {
  sql -e "DROP DATABASE IF EXISTS $dbname; CREATE DATABASE $dbname CHARACTER SET utf8mb4;
          CREATE USER IF NOT EXISTS '$dbuser'@'127.0.0.1' IDENTIFIED BY '$dbpass';
          CREATE USER IF NOT EXISTS '$dbuser'@'localhost' IDENTIFIED BY '$dbpass';
          GRANT ALL ON $dbname.* TO '$dbuser'@'127.0.0.1'; GRANT ALL ON $dbname.* TO '$dbuser'@'localhost';"
  sql "$dbname" < "$here/schema.sql"
  sql "$dbname" < "$here/seed.sql"
}
case "$1" in
  start)
    if [ -f "$pidf" ] && kill -0 "$(cat "$pidf")" 2>/dev/null; then exit 0; fi
    fresh=0
    if [ ! -d "$data/mysql" ]; then
      mkdir -p "$data"; fresh=1
      mariadb-install-db --no-defaults --user=root --datadir="$data" --auth-root-authentication-method=normal >/dev/null
    fi
    mariadbd --no-defaults --user=root --datadir="$data" --socket="$sock" --port=$port --bind-address=127.0.0.1 \
      --lower-case-table-names=1 --skip-log-bin --pid-file="$pidf" > "$root/.db/mariadbd.log" 2>&1 &
    echo $! > "$pidf"
    for i in $(seq 1 100); do sql -e "SELECT 1" >/dev/null 2>&1 && break; sleep 0.1; done
    if [ $fresh = 1 ]; then load; fi ;;
  reload) load ;;
  stop)
    if [ -f "$pidf" ]; then pid=$(cat "$pidf"); kill "$pid" 2>/dev/null || true
      for i in $(seq 1 100); do kill -0 "$pid" 2>/dev/null || break; sleep 0.1; done; rm -f "$pidf"; fi ;;
  *) echo "usage: $0 start|reload|stop"; exit 2 ;;
esac
