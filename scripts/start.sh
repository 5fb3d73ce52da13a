#!/usr/bin/env bash
# Builds the site, starts PostgreSQL with a new database from src/App_Data/schema.sql, and serves src/ through
# fastcgi-mono-server4 behind nginx on 127.0.0.1:$PORT (8080 unless set). Prints the address to open.
set -euo pipefail
root=$(cd "$(dirname "$0")/.." && pwd)
run=$root/.run
port=${PORT:-8080}
fcgi_port=${FCGI_PORT:-9000}
bash "$root/scripts/setup.sh"
mkdir -p "$run"
for pidfile in "$run/fastcgi.pid" "$run/nginx.pid"; do
  pid=$(cat "$pidfile" 2>/dev/null) && kill "$pid" 2>/dev/null && while kill -0 "$pid" 2>/dev/null; do sleep 0.2; done
  rm -f "$pidfile"
done

pg_ctlcluster 15 main start >/dev/null 2>&1 || true
su postgres -c "psql -q -v ON_ERROR_STOP=1" <<SQL
DROP DATABASE IF EXISTS pharmacy;
DO \$\$ BEGIN IF NOT EXISTS (SELECT FROM pg_roles WHERE rolname = 'pharmacy') THEN CREATE ROLE pharmacy LOGIN PASSWORD 'pharmacy'; END IF; END \$\$;
CREATE DATABASE pharmacy OWNER pharmacy;
\c pharmacy
CREATE EXTENSION orafce;
SQL
PGPASSWORD=pharmacy psql -q -v ON_ERROR_STOP=1 -h 127.0.0.1 -U pharmacy -d pharmacy -f "$root/src/App_Data/schema.sql"

nohup fastcgi-mono-server4 /applications=/:"$root/src" /socket=tcp:127.0.0.1:$fcgi_port > "$run/fastcgi.log" 2>&1 &
echo $! > "$run/fastcgi.pid"
mkdir -p "$run/nginx"
cat > "$run/nginx.conf" <<CONF
pid $run/nginx.pid;
error_log $run/nginx-error.log;
events {}
http {
  access_log off;
  client_body_temp_path $run/nginx/body;
  fastcgi_temp_path $run/nginx/fastcgi;
  proxy_temp_path $run/nginx/proxy;
  server {
    listen 127.0.0.1:$port;
    root $root/src;
    location / {
      fastcgi_pass 127.0.0.1:$fcgi_port;
      include /etc/nginx/fastcgi_params;
      fastcgi_param PATH_INFO "";
      fastcgi_param SCRIPT_FILENAME \$document_root\$fastcgi_script_name;
    }
  }
}
CONF
nginx -c "$run/nginx.conf"
curl -sf -o /dev/null --retry 60 --retry-delay 1 --retry-connrefused "http://127.0.0.1:$port/Login.aspx"
echo "Open http://127.0.0.1:$port/Login.aspx?UserCode=U1&UserName=ANNE&HoCode=H1&PHCode=OU1&PHCounter=C1&SepCashColl=N"
