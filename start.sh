#!/usr/bin/env bash
# Builds the site and serves it on http://127.0.0.1:$PORT (8080 unless set): Mono's
# fastcgi-mono-server4 runs the site on 127.0.0.1:$FASTCGI_PORT and nginx answers in front of it.
# Stops both when it ends (Ctrl+C or a signal).
set -euo pipefail
cd "$(dirname "$0")"
PORT=${PORT:-8080}
FASTCGI_PORT=${FASTCGI_PORT:-$((PORT + 1))}

npm ci --silent --no-audit --no-fund
cp node_modules/jquery/jquery.min.js src/App_JScript/jquery-1.9.1.min.js
dotnet build src/App.vbproj -nologo -v quiet

run=$(mktemp -d)
chmod 755 "$run"
cat > "$run/nginx.conf" <<CONF
worker_processes 1;
pid $run/nginx.pid;
error_log $run/error.log;
events {}
http {
    access_log off;
    server {
        listen 127.0.0.1:$PORT;
        root "$PWD/src";
        # The build's output and intermediate files are not the site's to serve.
        location ~ ^/(bin|obj)/ {
            return 404;
        }
        location / {
            include /etc/nginx/fastcgi_params;
            fastcgi_param SCRIPT_FILENAME \$document_root\$fastcgi_script_name;
            fastcgi_param PATH_INFO "";
            fastcgi_pass 127.0.0.1:$FASTCGI_PORT;
        }
    }
}
CONF

pids=()
trap 'kill "${pids[@]}" 2>/dev/null; wait; rm -rf "$run"' EXIT
trap 'exit 0' INT TERM
fastcgi-mono-server4 /applications=/:"$PWD/src" /socket=tcp:127.0.0.1:"$FASTCGI_PORT" &
pids+=($!)
nginx -p "$run" -e "$run/error.log" -c "$run/nginx.conf" -g 'daemon off;' &
pids+=($!)
echo "Serving http://127.0.0.1:$PORT/passwords/shared/provideaccessreason2.aspx"
wait -n
