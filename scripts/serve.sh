#!/usr/bin/env bash
# Installs what is missing, builds, starts the database and serves the site on loopback:
# nginx-light on ${SITE_PORT:-8088} hands every request to fastcgi-mono-server4 on ${FCGI_PORT:-9088}.
set -euo pipefail
root=$(cd "$(dirname "$0")/.." && pwd)
site_port=${SITE_PORT:-8088}
fcgi_port=${FCGI_PORT:-9088}
run=${RUN_DIR:-/tmp/cas-site}
cd "$root"
bash scripts/install.sh
dotnet build src/App.vbproj -nologo -v q -clp:ErrorsOnly\;NoSummary
bash scripts/start-db.sh
ln -sf ../stubs/SignIn.aspx src/SignIn.aspx
mkdir -p "$run"
[ -f "$run/nginx.pid" ] && kill "$(cat "$run/nginx.pid")" 2>/dev/null || true
[ -f "$run/fastcgi.pid" ] && kill "$(cat "$run/fastcgi.pid")" 2>/dev/null || true
sleep 1
cat > "$run/nginx.conf" <<CONF
pid $run/nginx.pid;
error_log $run/nginx-error.log;
events {}
http {
    access_log off;
    client_body_temp_path $run;
    server {
        listen 127.0.0.1:$site_port;
        location / {
            include /etc/nginx/fastcgi_params;
            fastcgi_param PATH_INFO "";
            fastcgi_param SCRIPT_FILENAME \$document_root\$fastcgi_script_name;
            fastcgi_pass 127.0.0.1:$fcgi_port;
        }
    }
}
CONF
PATH="$root/stubs:$PATH" MONO_IOMAP=all setsid fastcgi-mono-server4 /applications=/:"$root/src" \
  /socket=tcp:127.0.0.1:"$fcgi_port" > "$run/fastcgi.log" 2>&1 < /dev/null &
echo $! > "$run/fastcgi.pid"
nginx -c "$run/nginx.conf"
for _ in $(seq 1 60); do
  curl -sf -o /dev/null "http://localhost:$site_port/SignIn.aspx" && break
  sleep 1
done
echo "Open http://localhost:$site_port/SignIn.aspx"
