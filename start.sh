#!/usr/bin/env bash
# Builds the Stock Verification page and starts it in the background on 127.0.0.1: MariaDB in Oracle mode
# (data in .run/db, db/schema.sql loaded), fastcgi-mono-server4 and nginx. "./start.sh stop" stops them.
set -euo pipefail
cd "$(dirname "$0")"
run=$PWD/.run
mkdir -p "$run"
for pidfile in "$run"/*.pid; do
    [ -f "$pidfile" ] || continue
    pid=$(cat "$pidfile")
    kill "$pid" 2>/dev/null || true
    while kill -0 "$pid" 2>/dev/null; do sleep 0.2; done
    rm -f "$pidfile"
done
[ "${1:-}" != stop ] || exit 0

dotnet build src -nologo -v q
[ -d "$run/db" ] || mariadb-install-db --user=root --datadir="$run/db" --auth-root-authentication-method=normal >"$run/db-install.log"
mariadbd --user=root --datadir="$run/db" --socket="$run/db.sock" --pid-file="$run/db.pid" \
    --port=3307 --bind-address=127.0.0.1 --sql-mode=ORACLE >"$run/db.log" 2>&1 &
until mariadb-admin --socket="$run/db.sock" ping >/dev/null 2>&1; do sleep 0.5; done
mariadb --socket="$run/db.sock" -e "Create Database If Not Exists pharmacy"
mariadb --socket="$run/db.sock" pharmacy <db/schema.sql

fastcgi-mono-server4 /applications=/:"$PWD/src" /socket=tcp:127.0.0.1:9000 >"$run/fastcgi.log" 2>&1 &
echo $! >"$run/fastcgi.pid"
cat >"$run/nginx.conf" <<CONF
user root;
daemon off;
pid $run/nginx.pid;
error_log $run/nginx-error.log;
events {}
http {
    access_log $run/nginx-access.log;
    client_body_temp_path $run/tmp;
    fastcgi_temp_path $run/tmp;
    server {
        listen 127.0.0.1:8080;
        location / {
            fastcgi_pass 127.0.0.1:9000;
            include /etc/nginx/fastcgi_params;
            fastcgi_param PATH_INFO "";
            fastcgi_param SCRIPT_FILENAME \$document_root\$fastcgi_script_name;
        }
    }
}
CONF
mkdir -p "$run/tmp"
nginx -e "$run/nginx-error.log" -c "$run/nginx.conf" -p "$run" &
until curl -sf -o /dev/null http://127.0.0.1:8080/Login.aspx; do sleep 0.5; done
echo "Sign in: http://127.0.0.1:8080/Login.aspx  The page: http://127.0.0.1:8080/PharmacyStore/StoreItemSearch.aspx"
