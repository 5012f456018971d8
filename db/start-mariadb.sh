#!/bin/bash
# Starts a private MariaDB server for the synchronizer's message library, the data copy request
# and jalviDor, creates their databases with db/schema.sql loaded, writes an odbc.ini with one
# DSN per database, and prints the shell lines that point a caller at it:
#
#   eval "$(db/start-mariadb.sh [-d DIR] [DATABASE ...])"
#   db/start-mariadb.sh --stop -d DIR
#
#   -d DIR     folder for the server's data, socket, logs and odbc.ini; made if missing
#              (default: a new temporary folder)
#   DATABASE   databases to create, each with an ODBC DSN of the same name
#              (default: syncdb1 syncdb2, one per application of a merge and split)
#
# The server listens on the unix socket DIR/mysqld.sock only (no network). Each DSN uses the
# "MariaDB Unicode" driver with INITSTMT=set sql_mode=ORACLE (the code's ldbp=2 path), the user
# sync / password syncpw, who may do anything in those databases, and OPTION=67108864 (multiple
# statements per command): the code sends several ";"-ended statements in one command, and
# Debian's driver 3.1.15 crashes on a "DECLARE ... BEGIN ... END;" block without it (it ignores
# NO_SSPS=1, which is written for newer drivers).
# Printed (as export lines): ODBCINI, SYNC_DB_DIR, SYNC_DB_SOCKET, SYNC_DB_USER,
# SYNC_DB_PASSWORD, SYNC_DB_NAMES. Load data with
#   mariadb --socket="$SYNC_DB_SOCKET" -u "$SYNC_DB_USER" -p"$SYNC_DB_PASSWORD" DATABASE < file.sql
# Running it again with the same DIR reuses the running server (or restarts it on its data) and
# creates what is missing; the schema loads again without harm.
# Needs mariadb-server, unixodbc and odbc-mariadb (apt). Works as root or as another user.
set -euo pipefail

HERE="$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)"
DIR=""
STOP=0
DBS=()
while [ $# -gt 0 ]; do
    case "$1" in
        -d) DIR="$2"; shift 2 ;;
        --stop) STOP=1; shift ;;
        *) DBS+=("$1"); shift ;;
    esac
done
[ ${#DBS[@]} -gt 0 ] || DBS=(syncdb1 syncdb2)

if [ "$STOP" = 1 ]; then
    [ -n "$DIR" ] || { echo "--stop needs -d DIR" >&2; exit 2; }
    if [ -f "$DIR/mariadbd.pid" ]; then
        PID="$(cat "$DIR/mariadbd.pid")"
        kill "$PID" 2>/dev/null || true
        for _ in $(seq 1 60); do kill -0 "$PID" 2>/dev/null || break; sleep 0.5; done
    fi
    exit 0
fi

[ -n "$DIR" ] || DIR="$(mktemp -d -t syncdb.XXXXXX)"
mkdir -p "$DIR"
DIR="$(cd "$DIR" && pwd)"
SOCK="$DIR/mysqld.sock"
OSUSER="$(id -un)"
PATH="$PATH:/usr/sbin:/sbin"
DBUSER=sync
DBPASS=syncpw

admin() { mariadb --no-defaults --socket="$SOCK" -u "$OSUSER" "$@"; }

running() {
    [ -f "$DIR/mariadbd.pid" ] && kill -0 "$(cat "$DIR/mariadbd.pid")" 2>/dev/null \
        && mariadb-admin --no-defaults --socket="$SOCK" -u "$OSUSER" ping >/dev/null 2>&1
}

if ! running; then
    if [ ! -d "$DIR/data/mysql" ]; then
        mariadb-install-db --no-defaults --user="$OSUSER" --datadir="$DIR/data" \
            >"$DIR/install.log" 2>&1 || { cat "$DIR/install.log" >&2; exit 1; }
    fi
    setsid mariadbd --no-defaults --user="$OSUSER" --datadir="$DIR/data" --socket="$SOCK" \
        --skip-networking --pid-file="$DIR/mariadbd.pid" --log-error="$DIR/mariadbd.log" \
        </dev/null >/dev/null 2>&1 &
    for _ in $(seq 1 60); do running && break; sleep 0.5; done
    running || { echo "MariaDB did not start; see $DIR/mariadbd.log" >&2; tail -20 "$DIR/mariadbd.log" >&2; exit 1; }
fi

touch "$DIR/odbc.ini"
for DB in "${DBS[@]}"; do
    admin -e "CREATE DATABASE IF NOT EXISTS \`$DB\` CHARACTER SET utf8mb4;
              CREATE USER IF NOT EXISTS '$DBUSER'@'localhost' IDENTIFIED BY '$DBPASS';
              GRANT ALL ON \`$DB\`.* TO '$DBUSER'@'localhost';"
    admin "$DB" < "$HERE/schema.sql"
    if ! grep -q "^\[$DB\]" "$DIR/odbc.ini"; then
        cat >>"$DIR/odbc.ini" <<INI
[$DB]
Driver = MariaDB Unicode
SOCKET = $SOCK
DATABASE = $DB
USER = $DBUSER
PASSWORD = $DBPASS
NO_SSPS = 1
OPTION = 67108864
INITSTMT = set sql_mode=ORACLE

INI
    fi
done

echo "export ODBCINI='$DIR/odbc.ini'"
echo "export SYNC_DB_DIR='$DIR'"
echo "export SYNC_DB_SOCKET='$SOCK'"
echo "export SYNC_DB_USER='$DBUSER'"
echo "export SYNC_DB_PASSWORD='$DBPASS'"
echo "export SYNC_DB_NAMES='${DBS[*]}'"
