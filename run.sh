#!/usr/bin/env bash
# Builds and serves the Bed Sores Entry Form: Mono's fastcgi-mono-server4 behind nginx.
#   bash run.sh install install the Debian and npm packages that are missing
#   bash run.sh start   build, create the database if there is none, serve src/ on 127.0.0.1:${PORT:-8080}
#                       until Ctrl+C
#   bash run.sh test    build, serve a copy of the site with a fresh database on ports of its own,
#                       run the tests in tests/, stop
# Each command stops only the processes it started, by process id.
set -euo pipefail
root=$(cd "$(dirname "$0")" && pwd)

install_missing() {
    local need=()
    command -v mono >/dev/null || need+=(mono-runtime)
    command -v fastcgi-mono-server4 >/dev/null || need+=(mono-fastcgi-server4)
    command -v nginx >/dev/null || need+=(nginx-light)
    command -v sqlite3 >/dev/null || need+=(sqlite3)
    command -v curl >/dev/null || need+=(curl)
    command -v x86_64-w64-mingw32-windres >/dev/null || need+=(binutils-mingw-w64-x86-64)
    [ -e /usr/lib/mono/4.5/Mono.Data.Sqlite.dll ] || need+=(libmono-sqlite4.0-cil libsqlite3-0)
    [ -e /usr/lib/mono/4.5/System.Web.Extensions.dll ] || need+=(libmono-system-web-extensions4.0-cil)
    if [ ${#need[@]} -gt 0 ]; then
        apt-get update -q
        DEBIAN_FRONTEND=noninteractive apt-get install -y -q "${need[@]}"
    fi
    [ -d "$root/src/node_modules/jquery-ui" ] || (cd "$root/src" && npm ci --no-audit --no-fund)
}

pids=()
stop() {
    local pid
    for pid in "${pids[@]}"; do kill "$pid" 2>/dev/null || true; done
    for pid in "${pids[@]}"; do wait "$pid" 2>/dev/null || true; done
}

# serve SITE PORT: fastcgi-mono-server4 on PORT+1, nginx on PORT; returns when both answer.
serve() {
    local site=$1 port=$2 run
    [ -e "$site/App_Data/BedSores.db" ] || sqlite3 "$site/App_Data/BedSores.db" < "$site/App_Data/Schema.sql"
    run=$(mktemp -d)
    chmod 755 "$run"
    cat > "$run/nginx.conf" <<CONF
daemon off;
user $(id -un);
pid $run/nginx.pid;
error_log $run/nginx-error.log;
events {}
http {
    include /etc/nginx/mime.types;
    access_log off;
    client_body_temp_path $run/body;
    fastcgi_temp_path $run/fastcgi;
    proxy_temp_path $run/proxy;
    uwsgi_temp_path $run/uwsgi;
    scgi_temp_path $run/scgi;
    server {
        listen 127.0.0.1:$port;
        root $site;
        location /node_modules/ { }
        location /Img/ { }
        location ~* ^/(app_data|bin)/ { return 404; }
        location = /jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css {
            alias $site/node_modules/jquery-ui/dist/themes/cupertino/jquery-ui.css;
        }
        location /jqueryui/css/cupertino/ {
            alias $site/node_modules/jquery-ui/dist/themes/cupertino/;
        }
        location / {
            include /etc/nginx/fastcgi_params;
            fastcgi_param PATH_INFO "";
            fastcgi_param SCRIPT_FILENAME \$document_root\$fastcgi_script_name;
            fastcgi_pass 127.0.0.1:$((port + 1));
        }
    }
}
CONF
    fastcgi-mono-server4 /applications=/:"$site" /socket=tcp:127.0.0.1:$((port + 1)) > "$run/mono.log" 2>&1 &
    pids+=($!)
    nginx -c "$run/nginx.conf" &
    pids+=($!)
    local i
    for i in $(seq 1 60); do
        curl -s -o /dev/null "http://127.0.0.1:$port/Login.aspx" && return 0
        sleep 1
    done
    echo "The site did not answer on port $port; see $run" >&2
    return 1
}

build() {
    install_missing
    dotnet build "$root/src/App.vbproj" -nologo -v quiet
}

case "${1:-}" in
install)
    install_missing
    ;;
start)
    port=${PORT:-8080}
    build
    trap stop EXIT
    trap "exit 130" INT TERM
    serve "$root/src" "$port"
    echo "Sign in:  http://127.0.0.1:$port/Login.aspx?UserCode=NURSE1&hocode=H1&ReturnUrl=/NS/NSBedSoresentryform.aspx%3FPt_No%3DP1%26IpNo%3DIP1%26DoCode%3DD1"
    echo "The page: http://127.0.0.1:$port/NS/NSBedSoresentryform.aspx?Pt_No=P1&IpNo=IP1&DoCode=D1"
    echo "Ctrl+C stops the site."
    wait
    ;;
test)
    port=${TEST_PORT:-8090}
    build
    dotnet build "$root/tests/Tests.vbproj" -nologo -v quiet
    site=$(mktemp -d)
    cp -r "$root/src/bin" "$root/src/web.config" "$root/src/Img" "$site/"
    mkdir "$site/App_Data"
    cp "$root/src/App_Data/Schema.sql" "$site/App_Data/"
    ln -s "$root/src/node_modules" "$site/node_modules"
    trap 'stop; rm -rf "$site"' EXIT
    trap "exit 130" INT TERM
    serve "$site" "$port"
    BEDSORES_URL="http://127.0.0.1:$port" BEDSORES_SITE="$site" \
        mono ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe "$root/tests/bin/Tests.dll"
    ;;
*)
    echo "usage: bash run.sh install|start|test" >&2
    exit 2
    ;;
esac
