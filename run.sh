#!/bin/bash
# Builds the site and serves src/ at http://127.0.0.1:$PORT/ (default 8080) through fastcgi-mono-server4
# behind nginx, both on 127.0.0.1, until stopped. "./run.sh test" starts them, runs the tests and stops them.
set -e
cd "$(dirname "$0")"
export PORT=${PORT:-8080} FASTCGI_PORT=${FASTCGI_PORT:-9000}
dotnet build src/App.vbproj
dotnet build stubs/Stubs.vbproj
run=$(mktemp -d)
cat > "$run/nginx.conf" <<CONF
daemon off; pid $run/nginx.pid; error_log $run/error.log;
events {}
http {
    access_log off;
    server {
        listen 127.0.0.1:$PORT;
        root $PWD/src;
        location / {
            include /etc/nginx/fastcgi.conf;
            fastcgi_param PATH_INFO "";
            fastcgi_pass 127.0.0.1:$FASTCGI_PORT;
        }
    }
}
CONF
fastcgi-mono-server4 --applications=/:"$PWD/src" --socket=tcp:127.0.0.1:$FASTCGI_PORT & fastcgi=$!
nginx -c "$run/nginx.conf" & web=$!
trap 'kill $web $fastcgi; wait; rm -rf "$run"' EXIT
if [ "$1" = test ]; then
    for try in $(seq 60); do curl -s -o /dev/null "http://127.0.0.1:$PORT/NomineeDetails.aspx" && break; sleep 1; done
    dotnet test tests/Tests.vbproj
else
    wait
fi
