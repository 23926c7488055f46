#!/usr/bin/env bash
# Builds the OP Bill Transfer page, lays out the site and serves it on 127.0.0.1 with Debian's
# fastcgi-mono-server4 behind nginx, until Ctrl+C.
#   ./serve.sh [PORT]         PORT defaults to $PORT, else 8080
#   SITE_DIR=DIR ./serve.sh   lays the site out in DIR (default: ./site)
# The database, App_Data/OPBillTransfer.db, is created from src/schema.sql when it is missing.
set -euo pipefail
root=$(cd "$(dirname "$0")" && pwd)
port=${1:-${PORT:-8080}}
site=$(mkdir -p "${SITE_DIR:-$root/site}" && cd "${SITE_DIR:-$root/site}" && pwd)

[ -d "$root/node_modules/jquery" ] || (cd "$root" && npm ci --silent)
dotnet build "$root/src/App.vbproj" -c Release -o "$site/bin" -nologo -v q
mkdir -p "$site/App_Data" "$site/js" "$site/css" "$site/CSS" "$site/jqueryui/css/cupertino" "$site/tmp"
cp "$root/src/web.config" "$site/"
[ -f "$site/App_Data/OPBillTransfer.db" ] || sqlite3 "$site/App_Data/OPBillTransfer.db" < "$root/src/schema.sql"
cp "$root/node_modules/jquery/dist/jquery.min.js" "$site/js/"
cp -r "$root/node_modules/jquery-ui-themes/themes/cupertino/images" "$site/jqueryui/css/cupertino/"
cp "$root/node_modules/jquery-ui-themes/themes/cupertino/jquery-ui.min.css" "$site/jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css"
for css in css/EMRStyle.css css/EMRPatientRecord.css CSS/jquery-DT-pagination.css; do cp "$root/stubs/site.css" "$site/$css"; done

# The FastCGI port: the first free one above the web port.
fport=$((port + 1))
while (exec 3<>"/dev/tcp/127.0.0.1/$fport") 2>/dev/null; do fport=$((fport + 1)); done
cat > "$site/nginx.conf" <<CONF
daemon off;
worker_processes 1;
pid $site/tmp/nginx.pid;
error_log $site/tmp/nginx-error.log;
events { worker_connections 64; }
http {
    access_log off;
    client_body_temp_path $site/tmp/body;
    fastcgi_temp_path $site/tmp/fastcgi;
    proxy_temp_path $site/tmp/proxy;
    server {
        listen 127.0.0.1:$port;
        root $site;
        client_max_body_size 20m;
        client_body_buffer_size 20m;
        location / {
            include /etc/nginx/fastcgi_params;
            fastcgi_param PATH_INFO "";
            fastcgi_param SCRIPT_FILENAME \$document_root\$fastcgi_script_name;
            fastcgi_buffers 64 16k;
            fastcgi_max_temp_file_size 0;
            fastcgi_pass 127.0.0.1:$fport;
        }
    }
}
CONF

pids=()
stop() { kill "${pids[@]}" 2>/dev/null; wait 2>/dev/null; exit 0; }
trap stop INT TERM
fastcgi-mono-server4 /applications=/:"$site"/ /socket=tcp:127.0.0.1:$fport > "$site/tmp/mono.log" 2>&1 &
pids+=($!)
nginx -c "$site/nginx.conf" -p "$site/tmp" &
pids+=($!)
echo "http://127.0.0.1:$port/IP/OPBillsTransfer.aspx"
wait
