#!/bin/sh
# Builds the master page and the example page, and serves the site with fastcgi-mono-server4 (on
# 127.0.0.1:FASTCGI_PORT, default 9000) behind nginx on 127.0.0.1:PORT (default 8080).
set -e
cd "$(dirname "$0")"
PORT=${PORT:-8080}
FASTCGI_PORT=${FASTCGI_PORT:-9000}
dotnet build src/App.vbproj
dotnet build example/Example.vbproj
conf=$(mktemp -d)
cat > "$conf/nginx.conf" <<CONF
daemon off;
pid $conf/nginx.pid;
error_log stderr;
events {}
http {
  access_log off;
  server {
    listen 127.0.0.1:$PORT;
    root $PWD/site;
    location / {
      include /etc/nginx/fastcgi_params;
      fastcgi_param SCRIPT_FILENAME \$document_root\$fastcgi_script_name;
      fastcgi_param PATH_INFO "";
      fastcgi_pass 127.0.0.1:$FASTCGI_PORT;
    }
  }
}
CONF
fastcgi-mono-server4 /applications=/:"$PWD/site" /socket=tcp:127.0.0.1:$FASTCGI_PORT &
trap 'kill $! 2>/dev/null' EXIT INT TERM
echo "Open http://127.0.0.1:$PORT/HK/Example.aspx?UserName=ward%20clerk&UserRealName=&Designation=staff%20nurse"
nginx -c "$conf/nginx.conf"
