#!/usr/bin/env bash
# Serves the site in SITE (default: src) at http://127.0.0.1:$PORT/ (default 8080): Mono's FastCGI
# server runs the compiled pages on 127.0.0.1:$FASTCGI_PORT (default PORT + 1) and nginx passes to it.
# Stays in the foreground; stops both when it ends.
set -eu
site=$(cd "${1:-src}" && pwd)
port=${PORT:-8080}
fastcgi_port=${FASTCGI_PORT:-$((port + 1))}
[ -f "$site/App_Data/app.db" ] || sqlite3 "$site/App_Data/app.db" < "$site/App_Data/schema.sql"

run=$(mktemp -d)
trap 'kill $(jobs -p) 2>/dev/null; wait; rm -rf "$run"' EXIT
trap 'exit' INT TERM
cat > "$run/nginx.conf" <<CONF
daemon off;
pid $run/nginx.pid;
events {}
http {
    access_log off;
    server {
        listen 127.0.0.1:$port;
        root $site;
        location / {
            include /etc/nginx/fastcgi_params;
            fastcgi_param SCRIPT_FILENAME \$document_root\$fastcgi_script_name;
            fastcgi_param PATH_INFO "";
            fastcgi_pass 127.0.0.1:$fastcgi_port;
        }
    }
}
CONF

MONO_IOMAP=all fastcgi-mono-server4 /applications=/:"$site" /socket=tcp:127.0.0.1:$fastcgi_port &
nginx -p "$run" -e "$run/error.log" -c "$run/nginx.conf" &
wait -n
