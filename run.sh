#!/usr/bin/env bash
# ./run.sh start | stop | test
# start: installs what is missing, builds, loads the database and serves the site on 127.0.0.1:8080.
set -e
cd "$(dirname "$0")"
ROOT=$PWD
RUN=/tmp/storeissuelist
PGPORT=54329
FCGIPORT=9054
URL=http://127.0.0.1:8080/PharmacyStore/StoreIssueListView.aspx
PGBIN=$(ls -d /usr/lib/postgresql/*/bin 2>/dev/null | sort -V | tail -n 1)

install() {
    local missing=""
    for package in mono-devel mono-fastcgi-server4 nginx postgresql binutils-mingw-w64-x86-64; do
        dpkg -s "$package" >/dev/null 2>&1 || missing="$missing $package"
    done
    if [ -n "$missing" ]; then
        apt-get update -q
        DEBIAN_FRONTEND=noninteractive apt-get install -y -q $missing
        PGBIN=$(ls -d /usr/lib/postgresql/*/bin | sort -V | tail -n 1)
    fi
    [ -f node_modules/jquery/dist/jquery.min.js ] || npm install --no-audit --no-fund
}

build() {
    dotnet build src/App.vbproj -nologo -v q
    mkdir -p src/Scripts
    cp node_modules/jquery/dist/jquery.min.js stubs/DateTimePicker.js src/Scripts/
}

database() {
    mkdir -p "$RUN"
    chown postgres "$RUN"
    [ -d "$RUN/pg" ] || runuser -u postgres -- "$PGBIN/initdb" -D "$RUN/pg" -A trust -U postgres >/dev/null
    runuser -u postgres -- "$PGBIN/pg_ctl" -D "$RUN/pg" -l "$RUN/pg.log" -w \
        -o "-p $PGPORT -k $RUN -c listen_addresses=127.0.0.1" start >/dev/null
    psql -h 127.0.0.1 -p $PGPORT -U postgres -q -c 'DROP DATABASE IF EXISTS pharmacy' -c 'CREATE DATABASE pharmacy'
    psql -h 127.0.0.1 -p $PGPORT -U postgres -q -d pharmacy -v ON_ERROR_STOP=1 -f src/App_Data/PharmacyStore.sql
}

serve() {
    cat > "$RUN/nginx.conf" <<CONF
pid $RUN/nginx.pid;
error_log $RUN/nginx-error.log;
events {}
http {
    access_log off;
    server {
        listen 127.0.0.1:8080;
        root $ROOT/src;
        location / {
            include /etc/nginx/fastcgi_params;
            fastcgi_split_path_info ^(.+?\.aspx)(/.*)\$;
            fastcgi_param PATH_INFO \$fastcgi_path_info;
            fastcgi_param SCRIPT_FILENAME \$document_root\$fastcgi_script_name;
            fastcgi_pass 127.0.0.1:$FCGIPORT;
        }
    }
}
CONF
    setsid fastcgi-mono-server4 /applications=/:"$ROOT/src" /socket=tcp:127.0.0.1:$FCGIPORT \
        >"$RUN/fastcgi.log" 2>&1 < /dev/null &
    echo $! > "$RUN/fastcgi.pid"
    nginx -c "$RUN/nginx.conf"
    for _ in $(seq 120); do
        curl -sf -o /dev/null "$URL" && { echo "Store Issue List: $URL"; return 0; }
        sleep 1
    done
    echo "the site did not answer; see $RUN/fastcgi.log" >&2
    return 1
}

stop() {
    [ -f "$RUN/nginx.pid" ] && nginx -c "$RUN/nginx.conf" -s stop 2>/dev/null || true
    [ -f "$RUN/fastcgi.pid" ] && kill -- -"$(cat "$RUN/fastcgi.pid")" 2>/dev/null || true
    rm -f "$RUN/nginx.pid" "$RUN/fastcgi.pid"
    [ -d "$RUN/pg" ] && runuser -u postgres -- "$PGBIN/pg_ctl" -D "$RUN/pg" -m fast stop >/dev/null 2>&1 || true
}

start() {
    stop; install; build; database; serve
}

case "$1" in
    start) start ;;
    stop) stop ;;
    test)
        trap stop EXIT
        start
        dotnet test tests/Tests.vbproj ;;
    *) echo "usage: $0 start|stop|test" >&2; exit 2 ;;
esac
