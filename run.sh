#!/usr/bin/env bash
# ./run.sh start: installs what is missing, builds, starts PostgreSQL, the CrudCSE stand-in and the
#                 site, and prints the site's URL.
# ./run.sh test:  the same, then runs the tests against the running site.
set -euo pipefail
root="$(cd "$(dirname "$0")" && pwd)"
run="$root/.run"
site_url="http://127.0.0.1:8080/"   # the CrudCSE stand-in answers on port 8081 (src/Web.config)

install() {
    local missing=()
    for package in mono-fastcgi-server4 nginx-light postgresql; do
        dpkg -s "$package" >/dev/null 2>&1 || missing+=("$package")
    done
    if [ ${#missing[@]} -gt 0 ]; then
        apt-get update -q
        DEBIAN_FRONTEND=noninteractive apt-get install -y -q --no-install-recommends "${missing[@]}"
    fi
}

build() {
    dotnet build "$root/src" -nologo -v q
    dotnet build "$root/stubs/CrudCSE" -nologo -v q
}

database() {
    local cluster
    cluster=$(pg_lsclusters -h | head -n 1 | awk '{print $1, $2}')
    pg_ctlcluster $cluster start 2>/dev/null || true
    psql_postgres() { runuser -u postgres -- psql -q -v ON_ERROR_STOP=1 "$@"; }
    [ "$(psql_postgres -tAc "SELECT 1 FROM pg_roles WHERE rolname = 'talrivex'")" = 1 ] ||
        psql_postgres -c "CREATE ROLE talrivex LOGIN PASSWORD 'talrivex'"
    [ "$(psql_postgres -tAc "SELECT 1 FROM pg_database WHERE datname = 'talrivex'")" = 1 ] ||
        psql_postgres -c "CREATE DATABASE talrivex OWNER talrivex"
    PGPASSWORD=talrivex psql -q -v ON_ERROR_STOP=1 -h 127.0.0.1 -U talrivex -d talrivex -f "$root/src/App_Data/schema.sql"
}

serve() {
    mkdir -p "$run"
    [ -f "$run/nginx.pid" ] && nginx -p "$run" -c "$run/nginx.conf" -s stop 2>/dev/null || true
    pkill -f "fastcgi-mono-server4.*--applications=/:$root/" || true
    sleep 1
    # The site's VB markup compiles with stubs/vbnc, so stubs/ goes first on the server's PATH.
    PATH="$root/stubs:$PATH" setsid fastcgi-mono-server4 --applications=/:"$root/src" --socket=tcp:127.0.0.1:9080 >"$run/site.log" 2>&1 &
    setsid fastcgi-mono-server4 --applications=/:"$root/stubs/CrudCSE" --socket=tcp:127.0.0.1:9081 >"$run/crudcse.log" 2>&1 &
    cat >"$run/nginx.conf" <<EOF
pid $run/nginx.pid;
error_log $run/nginx-error.log;
events {}
http {
    access_log $run/nginx-access.log;
    client_body_temp_path $run/client_temp;
    fastcgi_temp_path $run/fastcgi_temp;
    proxy_temp_path $run/proxy_temp;
    uwsgi_temp_path $run/uwsgi_temp;
    scgi_temp_path $run/scgi_temp;
    server { listen 127.0.0.1:8080; root $root/src; $(location 9080) }
    server { listen 127.0.0.1:8081; root $root/stubs/CrudCSE; $(location 9081) }
}
EOF
    nginx -p "$run" -c "$run/nginx.conf"
    # The first request compiles the markup; allow it time.
    for _ in $(seq 1 120); do
        curl -sf -o /dev/null "$site_url" && return 0
        sleep 1
    done
    echo "the site did not answer; see $run/site.log" >&2
    return 1
}

location() {
    echo "index Default.aspx; location / { fastcgi_pass 127.0.0.1:$1; include /etc/nginx/fastcgi_params;
        fastcgi_param SCRIPT_FILENAME \$document_root\$fastcgi_script_name; fastcgi_param PATH_INFO \"\"; }"
}

case "${1:-}" in
    start) install; build; database; serve; echo "TalriVex: $site_url" ;;
    test) install; build; database; serve; dotnet test "$root/tests" -nologo ;;
    *) echo "usage: $0 start|test" >&2; exit 2 ;;
esac
