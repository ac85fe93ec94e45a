#!/bin/bash
# Builds the site, creates its database from the schema when it is missing, and serves it with
# fastcgi-mono-server4 behind nginx on 127.0.0.1 until stopped (Ctrl+C), then stops both.
# Settings: PORT (8080), FCGI_PORT (9000), SITE (the folder served, src/).
set -e
here=$(cd "$(dirname "$0")" && pwd)
PORT=${PORT:-8080}
FCGI_PORT=${FCGI_PORT:-9000}
SITE=${SITE:-$here/src}
dotnet build "$here/src/App.vbproj" -nologo -v q
[ -f "$SITE/App_Data/pharmacy.db" ] || sqlite3 "$SITE/App_Data/pharmacy.db" < "$here/src/App_Data/schema.sql"

run=$(mktemp -d)
cat > "$run/nginx.conf" <<CONF
daemon off;
pid $run/nginx.pid;
error_log $run/error.log;
events {}
http {
    access_log off;
    server {
        listen 127.0.0.1:$PORT;
        location / {
            root $SITE;
            fastcgi_pass 127.0.0.1:$FCGI_PORT;
            include /etc/nginx/fastcgi_params;
            fastcgi_param PATH_INFO "";
            fastcgi_param SCRIPT_FILENAME \$document_root\$fastcgi_script_name;
        }
    }
}
CONF
fastcgi-mono-server4 /applications=/:"$SITE"/ /socket=tcp:127.0.0.1:$FCGI_PORT &
fcgi=$!
nginx -c "$run/nginx.conf" &
web=$!
trap 'kill $fcgi $web; rm -rf "$run"' EXIT
trap 'exit 0' INT TERM
echo "Serving http://127.0.0.1:$PORT/PharmacyStore/MedicineRequestApproval.aspx"
wait
