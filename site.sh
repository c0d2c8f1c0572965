#!/usr/bin/env bash
# Runs the page on this machine: PostgreSQL, fastcgi-mono-server4 and nginx, all on 127.0.0.1.
#   ./site.sh start   installs what is missing, builds, starts them and prints the page's address
#   ./site.sh stop    stops them
#   ./site.sh test    starts them, runs the tests in tests/ and stops them again
set -euo pipefail
cd "$(dirname "$0")"
root=$PWD
run=$root/.run
page=http://127.0.0.1:8080/Indent/DeptIssueMarkingDetails.aspx
nginx=(nginx -p "$run/" -c "$root/nginx.conf" -e "$run/error.log")
pg=$(ls /etc/postgresql 2>/dev/null | tail -n 1)

install() {
    local missing=() p
    for p in mono-fastcgi-server4 nginx-light postgresql "$@"; do
        dpkg -s "$p" >/dev/null 2>&1 || missing+=("$p")
    done
    if [ ${#missing[@]} -gt 0 ]; then
        apt-get update -qq
        DEBIAN_FRONTEND=noninteractive apt-get install -y -qq "${missing[@]}" >/dev/null
    fi
    pg=$(ls /etc/postgresql | tail -n 1)
}

as_postgres() { (cd / && runuser -u postgres -- "$@"); }

start() {
    dotnet build src/App.vbproj -nologo -v:q
    pg_ctlcluster "$pg" main status >/dev/null || pg_ctlcluster "$pg" main start
    [ "$(as_postgres psql -tAc "SELECT 1 FROM pg_roles WHERE rolname = 'indent'")" = 1 ] ||
        as_postgres psql -qc "CREATE ROLE indent LOGIN PASSWORD 'indent'"
    [ "$(as_postgres psql -tAc "SELECT 1 FROM pg_database WHERE datname = 'indent'")" = 1 ] ||
        as_postgres createdb -O indent indent
    PGPASSWORD=indent PGOPTIONS=--client-min-messages=warning \
        psql -q -h 127.0.0.1 -U indent -d indent -f src/App_Data/schema.sql
    stop_host
    mkdir -p "$run/tmp"
    nohup fastcgi-mono-server4 /applications=/:"$root/src/" /socket=tcp:127.0.0.1:9000 >"$run/fastcgi.log" 2>&1 &
    echo $! >"$run/fastcgi.pid"
    "${nginx[@]}"
    # Wait until the site answers.
    for _ in $(seq 60); do
        curl -sf -o /dev/null "$page" && break
        sleep 1
    done
    echo "$page?IssueNo=<issue number>&Module=<module>"
}

stop_host() {
    [ -f "$run/nginx.pid" ] && "${nginx[@]}" -s quit || true
    [ -f "$run/fastcgi.pid" ] && kill "$(cat "$run/fastcgi.pid")" 2>/dev/null || true
    rm -f "$run/fastcgi.pid"
}

stop() {
    stop_host
    pg_ctlcluster "$pg" main stop || true
}

case "${1:-}" in
    start) install; start ;;
    stop) stop ;;
    test)
        install chromium chromium-driver
        trap stop EXIT
        start
        dotnet test tests/Tests.vbproj
        ;;
    *) echo "usage: $0 start|stop|test" >&2; exit 2 ;;
esac
