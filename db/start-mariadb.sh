#!/usr/bin/env bash
# Starts the MariaDB that LANMETO uses and loads db/schema.sql into a fresh database.
# Run as root:  bash db/start-mariadb.sh
#
# - Uses its own data dir ($LANMETO_DB_ROOT, default /var/lib/lanmeto-db), made once with
#   lower_case_table_names=1 (the code names tables in several cases) and its own config file;
#   the Debian package's data dir and config are not used.
# - A server that Debian's package started (it may start one on install) holds port 3306: it is
#   stopped through its init script (or mariadb-admin with debian.cnf) before ours starts.
# - Our server listens on 127.0.0.1:3307 behind db/mysql-proxy.py on 127.0.0.1:3306; a second call
#   finds them running and reuses them.
# - A second server (data dir $ROOT/segundo), the "local server" the backup window COPIA_SEGURIDAD
#   copies into (setting ip_servidor_local), runs the same way on 127.0.0.2:3307 behind its proxy on
#   127.0.0.2:3306 (the standard port).
# - Each call drops and recreates database lanmeto on both, user lanmeto / password lanmeto (all
#   privileges on it), and loads db/schema.sql. root gets the same password over TCP (it keeps
#   socket login), since COPIA_SEGURIDAD and CrearBD log in as root with the configured password.
set -euo pipefail
PATH="$PATH:/usr/sbin:/sbin"
command -v mariadbd >/dev/null || { echo "mariadb-server is not installed"; exit 1; }

HERE="$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)"
ROOT="${LANMETO_DB_ROOT:-/var/lib/lanmeto-db}"
DB=lanmeto DB_USER=lanmeto DB_PASS=lanmeto PORT=3307 PROXY_PORT=3306
# start_server ROOT ADDR: starts (or reuses) the server with its data under ROOT on ADDR, loads the schema.
start_server() {
local ROOT="$1" ADDR="$2" CNF
CNF="$ROOT/my.cnf"
mkdir -p "$ROOT"

cat >"$CNF" <<EOF
[client]
socket = $ROOT/mysqld.sock
user = root
[mysqld]
datadir = $ROOT/data
socket = $ROOT/mysqld.sock
pid-file = $ROOT/mysqld.pid
log-error = $ROOT/mysqld.err
port = $PORT
bind-address = $ADDR
lower_case_table_names = 1
# MySql.Data 6.9.12 asks for utf8 (utf8mb3), whose name it can't map: the session takes utf8mb4.
skip-character-set-client-handshake
character-set-server = utf8mb4
collation-server = utf8mb4_general_ci
skip-log-bin
EOF

ours_running() {
    [ -f "$ROOT/mysqld.pid" ] && grep -qs mariadbd "/proc/$(cat "$ROOT/mysqld.pid")/cmdline"
}

if ! ours_running; then
    # Stop a server of the Debian package if one is up (it would hold port 3306).
    if [ -f /run/mysqld/mysqld.pid ] && kill -0 "$(cat /run/mysqld/mysqld.pid)" 2>/dev/null; then
        echo "Stopping the MariaDB server started by the system package"
        if [ -x /etc/init.d/mariadb ]; then /etc/init.d/mariadb stop || true; fi
        if kill -0 "$(cat /run/mysqld/mysqld.pid 2>/dev/null)" 2>/dev/null; then
            mariadb-admin --defaults-file=/etc/mysql/debian.cnf shutdown || true
        fi
    fi
    if [ ! -d "$ROOT/data/mysql" ]; then
        echo "Creating data dir $ROOT/data"
        mkdir -p "$ROOT/data"
        chown -R mysql:mysql "$ROOT"
        mariadb-install-db --defaults-file="$CNF" --user=mysql --skip-test-db \
            --auth-root-authentication-method=socket >"$ROOT/install.log" 2>&1 \
            || { cat "$ROOT/install.log"; exit 1; }
    fi
    chown -R mysql:mysql "$ROOT"
    echo "Starting mariadbd on $ADDR:$PORT"
    nohup mariadbd --defaults-file="$CNF" --user=mysql >/dev/null 2>&1 &
fi

for _ in $(seq 1 60); do
    mariadb-admin --defaults-file="$CNF" ping >/dev/null 2>&1 && break
    sleep 1
done
mariadb-admin --defaults-file="$CNF" ping >/dev/null 2>&1 \
    || { echo "MariaDB did not answer"; tail -n 30 "$ROOT/mysqld.err" 2>/dev/null; exit 1; }

mariadb --defaults-file="$CNF" <<EOF
DROP DATABASE IF EXISTS $DB;
CREATE DATABASE $DB CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci;
CREATE USER IF NOT EXISTS '$DB_USER'@'localhost' IDENTIFIED BY '$DB_PASS';
CREATE USER IF NOT EXISTS '$DB_USER'@'127.0.0.1' IDENTIFIED BY '$DB_PASS';
GRANT ALL PRIVILEGES ON $DB.* TO '$DB_USER'@'localhost';
GRANT ALL PRIVILEGES ON $DB.* TO '$DB_USER'@'127.0.0.1';
ALTER USER 'root'@'localhost' IDENTIFIED VIA mysql_native_password USING PASSWORD('$DB_PASS') OR unix_socket;
FLUSH PRIVILEGES;
EOF
mariadb --defaults-file="$CNF" "$DB" <"$HERE/schema.sql"
# The program connects through db/mysql-proxy.py on $ADDR:$PROXY_PORT (see its top).
if ! (exec 3<>/dev/tcp/$ADDR/$PROXY_PORT) 2>/dev/null; then
    nohup python3 "$HERE/mysql-proxy.py" "$PROXY_PORT" "$PORT" "$ADDR" >"$ROOT/proxy.log" 2>&1 &
    for _ in $(seq 1 20); do (exec 3<>/dev/tcp/$ADDR/$PROXY_PORT) 2>/dev/null && break; sleep 0.5; done
fi
}

start_server "$ROOT" 127.0.0.1
start_server "$ROOT/segundo" 127.0.0.2
echo "MariaDB ready: 127.0.0.1:$PROXY_PORT and 127.0.0.2:$PROXY_PORT database $DB user $DB_USER (schema loaded)"
