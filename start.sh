#!/usr/bin/env bash
# Starts the settings page on this machine: installs what it needs from Debian, starts PostgreSQL,
# loads the schema and the stand-in master data, builds, and serves the page on 127.0.0.1 through
# nginx and fastcgi-mono-server4. Run as root.
set -euo pipefail
cd "$(dirname "$0")"
root=$PWD/src
if ! command -v fastcgi-mono-server4 >/dev/null || ! command -v nginx >/dev/null || ! command -v pg_ctlcluster >/dev/null || [ ! -d /usr/share/javascript/jquery-ui ]; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq mono-complete mono-fastcgi-server4 nginx-light postgresql libjs-jquery libjs-jquery-ui >/dev/null
fi
pg_ctlcluster 15 main start 2>/dev/null || true
su postgres -c "psql -tAc \"select 1 from pg_roles where rolname='emr'\"" | grep -q 1 || su postgres -c "psql -qc \"create role emr login password 'emr'\""
su postgres -c "psql -tAc \"select 1 from pg_database where datname='emr'\"" | grep -q 1 || su postgres -c "createdb -O emr emr"
PGOPTIONS="-c client_min_messages=warning" PGPASSWORD=emr psql -qX -v ON_ERROR_STOP=1 -h 127.0.0.1 -U emr -d emr -f src/App_Data/schema.sql -f stubs/data.sql >/dev/null
dotnet build src/App.vbproj -nologo -v q -clp:ErrorsOnly
pkill -f fastcgi-mono-server4 || true
MONO_IOMAP=all setsid nohup fastcgi-mono-server4 /applications=/:"$root" /socket=tcp:127.0.0.1:9000 >"$root/App_Data/fastcgi.log" 2>&1 < /dev/null &
cat > /etc/nginx/sites-enabled/default <<CONF
server {
  listen 127.0.0.1:8080;
  location /javascript/ { alias /usr/share/javascript/; }
  location / {
    include /etc/nginx/fastcgi_params;
    fastcgi_param PATH_INFO "";
    fastcgi_param SCRIPT_FILENAME $root\$fastcgi_script_name;
    fastcgi_pass 127.0.0.1:9000;
  }
}
CONF
nginx -s reload 2>/dev/null || nginx
for i in $(seq 60); do curl -fs -o /dev/null http://127.0.0.1:8080/Login.aspx && break; sleep 1; done
echo "Open http://127.0.0.1:8080/Login.aspx"
