#!/usr/bin/env bash
# Starts and stops the SQL Server stand-in (Program.vb) and the MariaDB server behind it.
#   stubs/SqlServer/server.sh start   MariaDB on 127.0.0.1 (data folder outside the repo), the
#                                     database and user of tests/App.config and example/App.config
#                                     with their SQL, then the stand-in, waiting for its port
#   stubs/SqlServer/server.sh stop
set -euo pipefail
here=$(cd "$(dirname "$0")" && pwd)
root=$(cd "$here/../.." && pwd)
state=${SQLSERVER_STANDIN_STATE:-/tmp/sqlserver-standin}

setting() { sed -n "s/.*key=\"$2\" value=\"\([^\"]*\)\".*/\1/p" "$1"; }
port=$(setting "$here/App.config" port)
mariadb_port=$(setting "$here/App.config" mariadb | sed -n 's/.*Port=\([0-9]*\).*/\1/p')
sql() { mariadb --socket="$state/mysqld.sock" -uroot "$@"; }

wait_for() {
    for _ in $(seq 1 150); do
        if eval "$1" >/dev/null 2>&1; then return 0; fi
        sleep 0.2
    done
    echo "server.sh: $2 did not start" >&2
    return 1
}

stop() {
    if [ -f "$state/standin.pid" ]; then kill "$(cat "$state/standin.pid")" 2>/dev/null || true; rm -f "$state/standin.pid"; fi
    if [ -f "$state/mysqld.pid" ]; then
        pid=$(cat "$state/mysqld.pid")
        kill "$pid" 2>/dev/null || true
        while kill -0 "$pid" 2>/dev/null; do sleep 0.2; done
        rm -f "$state/mysqld.pid"
    fi
}

# The database and user that a config names, loaded with the given SQL files.
database() {
    local config=$1; shift
    local db user password
    db=$(setting "$config" baza); user=$(setting "$config" user); password=$(setting "$config" parola)
    sql -e "CREATE DATABASE \`$db\`; CREATE USER '$user'@'127.0.0.1' IDENTIFIED BY '$password';
            GRANT ALL ON \`$db\`.* TO '$user'@'127.0.0.1';"
    for f in "$@"; do sql "$db" < "$f"; done
}

start() {
    stop
    rm -rf "$state/data"
    mkdir -p "$state"
    mariadb-install-db --user=root --datadir="$state/data" --skip-test-db >"$state/install.log" 2>&1
    mariadbd --user=root --datadir="$state/data" --socket="$state/mysqld.sock" --pid-file="$state/mysqld.pid" \
        --bind-address=127.0.0.1 --port="$mariadb_port" --skip-name-resolve --log-error="$state/mysqld.err" >"$state/mysqld.out" 2>&1 &
    wait_for "mariadb-admin --socket='$state/mysqld.sock' -uroot ping" MariaDB
    database "$root/tests/App.config" "$root"/tests/data/*.sql
    [ -f "$root/example/App.config" ] && database "$root/example/App.config" "$root"/example/*.sql
    dotnet build "$here/SqlServer.vbproj" -nologo -v q >"$state/build.log" || { cat "$state/build.log"; exit 1; }
    mono "$here/bin/Debug/net48/SqlServer.exe" >"$state/standin.log" 2>&1 &
    echo $! >"$state/standin.pid"
    wait_for "exec 3<>/dev/tcp/127.0.0.1/$port" "the stand-in"
}

case "${1:-}" in
    start) start ;;
    stop) stop ;;
    *) echo "usage: $0 start|stop" >&2; exit 2 ;;
esac
