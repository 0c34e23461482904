#!/usr/bin/env bash
# Builds the site and serves src/ on http://127.0.0.1:$PORT/ (default 8080) until stopped:
# nginx passes every request to Mono's FastCGI server on 127.0.0.1:$FASTCGI_PORT (default 9000).
set -eu
cd "$(dirname "$0")"
PORT=${PORT:-8080}
FASTCGI_PORT=${FASTCGI_PORT:-9000}
dotnet build src -nologo -v q
run=$(mktemp -d)
trap 'kill $(jobs -p) 2>/dev/null; wait; rm -rf "$run"' EXIT
trap 'exit 0' INT TERM
cat > "$run/nginx.conf" <<CONF
daemon off;
pid $run/nginx.pid;
error_log stderr;
events {}
http {
    access_log off;
    server {
        listen 127.0.0.1:$PORT;
        location / {
            include /etc/nginx/fastcgi_params;
            fastcgi_param SCRIPT_FILENAME \$document_root\$fastcgi_script_name;
            fastcgi_pass 127.0.0.1:$FASTCGI_PORT;
        }
    }
}
CONF
fastcgi-mono-server4 --applications="/:$PWD/src" --socket="tcp:127.0.0.1:$FASTCGI_PORT" &
nginx -c "$run/nginx.conf" -p "$run" &
echo "Serving http://127.0.0.1:$PORT/Default.aspx and http://127.0.0.1:$PORT/easyTheme.aspx"
wait
