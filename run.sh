#!/usr/bin/env bash
# ./run.sh       builds the site and serves it on http://127.0.0.1:8080/ until stopped (Ctrl-C).
# ./run.sh test  builds and serves it in the background, runs the tests against it, then stops what it started.
# Both start PostgreSQL and create the casualty database and its schema when they are missing.
set -euo pipefail
root=$(cd "$(dirname "$0")" && pwd)
run=$root/.run                # logs, pid files and nginx's configuration
mkdir -p "$run"
pids=()
stop() { kill "${pids[@]}" 2>/dev/null || true; [ -z "${pg_started:-}" ] || pg_ctlcluster 15 main stop; }
trap stop EXIT

# PostgreSQL, the database and its schema.
if ! pg_ctlcluster 15 main status >/dev/null 2>&1; then
  pg_ctlcluster 15 main start
  [ "${1:-}" != test ] || pg_started=1
fi
pg() { runuser -u postgres -- psql -qtAX -c "$1"; }
[ -n "$(pg "select 1 from pg_roles where rolname = 'casualty'")" ] || pg "create role casualty login password 'casualty'"
[ -n "$(pg "select 1 from pg_database where datname = 'casualty'")" ] || pg "create database casualty owner casualty"
PGPASSWORD=casualty PGOPTIONS="-c client_min_messages=warning" psql -q -h 127.0.0.1 -U casualty -d casualty -f "$root/src/App_Data/Casualty.sql"

# The site's code (src/bin/App.dll) and the jQuery it serves.
(cd "$root/src" && npm install --no-audit --no-fund --silent)
dotnet build "$root/src/App.vbproj" -nologo -v q
VBC_EXE=$(dotnet msbuild "$root/src/App.vbproj" -getProperty:PkgMicrosoft_Net_Compilers_Toolset)/tasks/net472/vbc.exe
export VBC_EXE

# fastcgi-mono-server4 runs the site; nginx answers on port 8080 and hands each request to it.
PATH="$root/stubs:$PATH" fastcgi-mono-server4 /applications=/:"$root/src" /socket=tcp:127.0.0.1:9090 \
  > "$run/fastcgi.log" 2>&1 &
pids+=($!)
cat > "$run/nginx.conf" <<CONF
daemon off;
pid $run/nginx.pid;
error_log $run/nginx-error.log;
events {}
http {
    access_log off;
    client_body_temp_path $run; fastcgi_temp_path $run; proxy_temp_path $run; uwsgi_temp_path $run; scgi_temp_path $run;
    server {
        listen 127.0.0.1:8080;
        root $root/src;
        location / {
            fastcgi_pass 127.0.0.1:9090;
            include /etc/nginx/fastcgi_params;
            fastcgi_param PATH_INFO "";
            fastcgi_param SCRIPT_FILENAME \$document_root\$fastcgi_script_name;
        }
    }
}
CONF
if [ "${1:-}" != test ]; then
  echo "Serving http://127.0.0.1:8080/Login.aspx (Ctrl-C stops)"
  nginx -p "$run" -c "$run/nginx.conf"
  exit
fi
nginx -p "$run" -c "$run/nginx.conf" &
pids+=($!)
for i in $(seq 60); do  # the first request compiles the sign-in page
  [ "$(curl -s -o /dev/null -w '%{http_code}' http://127.0.0.1:8080/Login.aspx)" = 200 ] && break
  sleep 2
done
dotnet test "$root/tests" -nologo
