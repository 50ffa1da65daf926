#!/usr/bin/env bash
# Starts MariaDB (the stand-in for the Oracle server) on 127.0.0.1:3306 if it is not running, then
# creates the database dalvodex and its user anew and loads every SQL file of this folder in order:
# tables, sequences, views, packages (procedures, created under sql_mode=ORACLE), seed data; then the
# invoicing system's stand-in (../stubs/InvoicingSystem), which 009 reaches through TMT_INTERFACE_DS.
set -e -o pipefail
cd "$(dirname "$0")"
DATA=${DALVODEX_DB_DIR:-/var/tmp/dalvodex-db}
PORT=${DALVODEX_DB_PORT:-3306}
SOCK=$DATA/mysqld.sock
client() { mariadb --protocol=socket -S "$SOCK" -uroot --default-character-set=utf8mb4 "$@"; }
if ! mariadb-admin --protocol=socket -S "$SOCK" -uroot ping >/dev/null 2>&1; then
    if [ ! -d "$DATA/mysql" ]; then
        mkdir -p "$DATA"
        mariadb-install-db --no-defaults --user=root --datadir="$DATA" --lower-case-table-names=1 >/dev/null
    fi
    (mariadbd --no-defaults --user=root --datadir="$DATA" --socket="$SOCK" --pid-file="$DATA/mysqld.pid" \
        --bind-address=127.0.0.1 --port="$PORT" --lower-case-table-names=1 --character-set-server=utf8mb4 \
        --collation-server=utf8mb4_general_ci --log-error="$DATA/error.log" >/dev/null 2>&1 &)
    for i in $(seq 1 60); do
        mariadb-admin --protocol=socket -S "$SOCK" -uroot ping >/dev/null 2>&1 && break
        sleep 1
    done
fi
client -e "DROP DATABASE IF EXISTS dalvodex; CREATE DATABASE dalvodex CHARACTER SET utf8mb4;
CREATE USER IF NOT EXISTS 'dalvodex'@'127.0.0.1' IDENTIFIED BY 'dalvodex';
CREATE USER IF NOT EXISTS 'dalvodex'@'localhost' IDENTIFIED BY 'dalvodex';
GRANT ALL ON dalvodex.* TO 'dalvodex'@'127.0.0.1'; GRANT ALL ON dalvodex.* TO 'dalvodex'@'localhost';"
for dir in tables sequences views packages seed ../stubs/InvoicingSystem; do
    for f in $(ls "$dir"/*.sql 2>/dev/null | sort); do
        client dalvodex < "$f" || { echo "database: $f failed" >&2; exit 1; }
    done
done
echo "database dalvodex loaded on 127.0.0.1:$PORT"
