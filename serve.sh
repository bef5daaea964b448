#!/usr/bin/env bash
# Serves the site (src/PanelCNEnlace) at http://localhost:8080/ and the stand-in for the
# service (stubs/CnEnlace) at /servicio: fastcgi-mono-server4 on
# 127.0.0.1:9000 behind nginx on 127.0.0.1:8080. It does not build: run `dotnet build` first.
# It stays in the foreground and stops both servers when it ends or is sent TERM.
set -eu
root=$(cd "$(dirname "$0")" && pwd)
tmp=$(mktemp -d)
cat > "$tmp/nginx.conf" <<CONF
daemon off;
pid $tmp/nginx.pid;
error_log $tmp/error.log;
events {}
http {
  access_log off;
  client_body_temp_path $tmp; fastcgi_temp_path $tmp; proxy_temp_path $tmp;
  uwsgi_temp_path $tmp; scgi_temp_path $tmp;
  server {
    listen 127.0.0.1:8080;
    location / {
      include /etc/nginx/fastcgi_params;
      fastcgi_param PATH_INFO "";
      fastcgi_param SCRIPT_FILENAME \$document_root\$fastcgi_script_name;
      fastcgi_pass 127.0.0.1:9000;
    }
  }
}
CONF
fastcgi-mono-server4 /applications=/:"$root/src/PanelCNEnlace",/servicio:"$root/stubs/CnEnlace" /socket=tcp:127.0.0.1:9000 &
mono_pid=$!
nginx -c "$tmp/nginx.conf" &
nginx_pid=$!
trap 'kill $mono_pid $nginx_pid 2>/dev/null; wait; rm -rf "$tmp"' EXIT
trap 'exit 0' TERM INT
wait -n
