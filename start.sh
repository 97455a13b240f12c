#!/usr/bin/env bash
# Builds and starts the APACHE II page on this machine: MariaDB (started if it isn't running,
# database and schema made if missing), fastcgi-mono-server4 serving src/, nginx in front.
set -euo pipefail
cd "$(dirname "$0")"
PORT=${PORT:-8080}
FASTCGI_PORT=${FASTCGI_PORT:-9000}
SITE=$PWD/src
RUN=$PWD/.run
mkdir -p "$RUN"

if ! mysqladmin ping --silent >/dev/null 2>&1; then
    mysqld_safe > "$RUN/mysqld.log" 2>&1 &
    for _ in $(seq 60); do mysqladmin ping --silent >/dev/null 2>&1 && break; sleep 1; done
fi
mysql -e "CREATE DATABASE IF NOT EXISTS emr;
    CREATE USER IF NOT EXISTS 'emr'@'localhost' IDENTIFIED BY 'emr';
    GRANT ALL ON emr.* TO 'emr'@'localhost';"
mysql emr < src/ApacheScoring.sql

dotnet build src/App.vbproj -nologo -v q -clp:ErrorsOnly

[ -f "$RUN/nginx.pid" ] && nginx -p "$RUN" -c "$RUN/nginx.conf" -s stop 2>/dev/null || true
pkill -f "fastcgi-mono-server4.*$FASTCGI_PORT" 2>/dev/null || true
sleep 1
nohup fastcgi-mono-server4 --applications=/:"$SITE" --socket=tcp:127.0.0.1:"$FASTCGI_PORT" \
    > "$RUN/fastcgi.log" 2>&1 &
cat > "$RUN/nginx.conf" <<CONF
pid $RUN/nginx.pid;
error_log $RUN/nginx-error.log;
events {}
http {
    access_log off;
    client_body_temp_path $RUN/body;
    fastcgi_temp_path $RUN/fastcgi;
    server {
        listen 127.0.0.1:$PORT;
        root $SITE;
        location / {
            fastcgi_pass 127.0.0.1:$FASTCGI_PORT;
            include /etc/nginx/fastcgi_params;
            fastcgi_param SCRIPT_FILENAME \$document_root\$fastcgi_script_name;
        }
    }
}
CONF
nginx -p "$RUN" -c "$RUN/nginx.conf"

URL="http://127.0.0.1:$PORT/EMR/ApacheScoringSystem.aspx"
for _ in $(seq 60); do curl -sf -o /dev/null "http://127.0.0.1:$PORT/Scripts/ApacheScoringSystem.js" && break; sleep 1; done
echo "APACHE II page: $URL?Pt_No=<patient>&IpNo=<visit>&DoCode=<doctor>"
