#!/usr/bin/env bash
# Builds the site and serves it on http://127.0.0.1:8080/ through nginx and fastcgi-mono-server4,
# with the example opener of the dialog at /opener.html.
#   bash site.sh start   serves until Ctrl-C
#   bash site.sh test    serves, runs the tests against it, then stops what it started
set -euo pipefail
here=$(cd "$(dirname "$0")" && pwd)
run=$(mktemp -d)

(cd "$here" && npm ci --silent --no-audit --no-fund)
dotnet build "$here/src/App.vbproj" -nologo -v quiet

cat > "$run/nginx.conf" <<CONF
user root;
pid $run/nginx.pid;
events {}
http {
    access_log off;
    server {
        listen 127.0.0.1:8080;
        root $here/src;
        location = /opener.html {
            root $here/stubs;
            default_type text/html;
        }
        location / {
            include /etc/nginx/fastcgi_params;
            fastcgi_param PATH_INFO "";
            fastcgi_param SCRIPT_FILENAME \$document_root\$fastcgi_script_name;
            fastcgi_pass 127.0.0.1:9000;
        }
    }
}
CONF

fastcgi-mono-server4 --applications=/:"$here/src" --socket=tcp:127.0.0.1:9000 --logfile="$run/mono.log" --loglevels=Standard &
mono_pid=$!
nginx -e "$run/error.log" -c "$run/nginx.conf" -g 'daemon off;' &
nginx_pid=$!
trap 'kill $mono_pid $nginx_pid 2>/dev/null; wait 2>/dev/null; rm -rf "$run"' EXIT

for _ in $(seq 120); do
    curl -s -o /dev/null "http://127.0.0.1:8080/logon.aspx" && break
    sleep 1
done
echo "Serving http://127.0.0.1:8080/admin/useraccountpolicies/dashboardlayout.aspx"

if [ "${1:-start}" = test ]; then
    dotnet test "$here/tests/Tests.vbproj" -nologo
else
    wait $nginx_pid
fi
