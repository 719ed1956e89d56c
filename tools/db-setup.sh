#!/bin/bash
# Starts the program's MariaDB on this machine (own data folder, lower_case_table_names=1,
# 127.0.0.1:3306) unless it is already running, then creates a database and the program's user
# (taxsoftware / taxsoftware, as in the View's app.config) from the scripts in
# LanraNixTaxSoftwareView/Database/Script_CreateDb, run in name order.
#   tools/db-setup.sh [DATABASE] [--fresh]
# DATABASE defaults to TaxSoftware. An existing database is left as it is, unless --fresh is
# given: then it is dropped and made anew.
set -e
DB=TaxSoftware
FRESH=
for a in "$@"; do
    case "$a" in
        --fresh) FRESH=1 ;;
        *) DB="$a" ;;
    esac
done
ROOT="$(cd "$(dirname "$0")/.." && pwd)"
SCRIPTS="$ROOT/LanraNixTaxSoftwareView/Database/Script_CreateDb"
BASE=/var/lib/lanranix-mysql
CNF=$BASE/my.cnf
SOCK=$BASE/mysqld.sock
SQL="mariadb --defaults-file=$CNF -uroot"

if ! mariadb-admin --defaults-file=$CNF -uroot ping >/dev/null 2>&1; then
    mkdir -p $BASE/data
    cat > $CNF <<EOF
[client]
socket=$SOCK
[mysqld]
user=mysql
datadir=$BASE/data
socket=$SOCK
pid-file=$BASE/mysqld.pid
log-error=$BASE/error.log
bind-address=127.0.0.1
port=3306
lower_case_table_names=1
character-set-server=utf8mb4
collation-server=utf8mb4_general_ci
skip-name-resolve
EOF
    chown -R mysql:mysql $BASE
    if [ ! -d $BASE/data/mysql ]; then
        mariadb-install-db --defaults-file=$CNF --auth-root-authentication-method=socket >/dev/null
    fi
    (cd $BASE && nohup mariadbd-safe --defaults-file=$CNF >/dev/null 2>&1 &)
    for i in $(seq 1 60); do
        mariadb-admin --defaults-file=$CNF -uroot ping >/dev/null 2>&1 && break
        sleep 1
    done
    mariadb-admin --defaults-file=$CNF -uroot ping >/dev/null || { cat $BASE/error.log >&2; exit 1; }
fi

if [ -n "$FRESH" ]; then
    $SQL -e "DROP DATABASE IF EXISTS \`$DB\`"
fi
if [ -z "$($SQL -N -e "SHOW DATABASES LIKE '$DB'")" ]; then
    $SQL -e "CREATE DATABASE \`$DB\`"
    for f in "$SCRIPTS"/*.sql; do
        $SQL "$DB" < "$f" || { echo "db-setup: $f failed" >&2; $SQL -e "DROP DATABASE \`$DB\`"; exit 1; }
    done
fi
$SQL -e "CREATE USER IF NOT EXISTS 'taxsoftware'@'localhost' IDENTIFIED BY 'taxsoftware';
CREATE USER IF NOT EXISTS 'taxsoftware'@'%' IDENTIFIED BY 'taxsoftware';
GRANT ALL ON \`$DB\`.* TO 'taxsoftware'@'localhost';
GRANT ALL ON \`$DB\`.* TO 'taxsoftware'@'%';"
