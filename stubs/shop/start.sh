#!/bin/sh
# Stand-in for the web shop that runs the generated interface file: MariaDB on 127.0.0.1:3307
# with the shop's tables (schema.sql), and PHP's built-in server on 127.0.0.1:8090 serving www/,
# with mysql.php loaded before each script. Put the generated NAME.php into www/.
set -e
here=$(cd "$(dirname "$0")" && pwd)
run=${SHOP_RUN:-/tmp/zencart-shop}
mkdir -p "$run"
if [ ! -d "$run/db/mysql" ]; then
    mariadb-install-db --no-defaults --user=root --datadir="$run/db" --auth-root-authentication-method=normal >"$run/install.log" 2>&1
fi
mariadbd --no-defaults --user=root --datadir="$run/db" --socket="$run/mysql.sock" --pid-file="$run/mysql.pid" \
    --port=3307 --bind-address=127.0.0.1 --skip-name-resolve >"$run/mariadb.log" 2>&1 &
i=0
until mariadb-admin --socket="$run/mysql.sock" -uroot ping >/dev/null 2>&1; do
    i=$((i + 1)); [ $i -lt 60 ] || { cat "$run/mariadb.log"; exit 1; }; sleep 0.5
done
mariadb --socket="$run/mysql.sock" -uroot <"$here/schema.sql"
php -S 127.0.0.1:8090 -t "$here/www" -d auto_prepend_file="$here/mysql.php" >"$run/php.log" 2>&1 &
sleep 1
echo "shop stand-in: http://127.0.0.1:8090 (document root $here/www), MariaDB 127.0.0.1:3307"
