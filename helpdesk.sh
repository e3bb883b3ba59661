#!/usr/bin/env bash
# Builds the helpdesk and serves it on this machine:
#   bash helpdesk.sh build | start | stop | test
# start: lays out both site roots in run/ and serves them through nginx and fastcgi-mono-server4,
# the technician site on http://127.0.0.1:8081/ and the customer site on http://127.0.0.1:8082/,
# with the back end stand-in (stubs/Backend) answering both sites' Temp folders.
# test: build, start, run every test project, stop.
set -e
cd "$(dirname "$0")"
ROOT=$(pwd)
RUN=$ROOT/run
# HELPDESK_PORT moves both sites (technician on it, customer on the next) and their FastCGI ports (+1000).
TECH=${HELPDESK_PORT:-8081}; CUST=$((TECH + 1))
export MONO_IOMAP=all

build() {
  dotnet build Helpdesk.slnx -nologo -v q -clp:ErrorsOnly
}

layout() {
  mkdir -p "$RUN"
  for site in technician customer; do
    rm -rf "$RUN/$site"
    cp -r "sites/$site" "$RUN/$site"
    mkdir -p "$RUN/$site/Temp"
  done
  cp 004_ASP/src/bin/Debug/*.dll "$RUN/technician/Bin/"
  cp 005_ASP/src/header.ascx 004_ASP/src/newcase.aspx "$RUN/technician/"
  cp 003_ASP/src/bin/Debug/*.dll "$RUN/customer/Bin/"
  cp 007_ASP/src/bin/Debug/App007.dll "$RUN/customer/Bin/"
  cp 003_ASP/src/newCase.aspx "$RUN/customer/"
  for f in 002_ASP/src/mycases.aspx; do [ -f "$f" ] && cp "$f" "$RUN/technician/"; done
  cat > "$RUN/nginx.conf" <<CONF
worker_processes 1;
pid $RUN/nginx.pid;
error_log $RUN/nginx-error.log;
events { worker_connections 64; }
http {
  access_log off;
  client_body_temp_path $RUN/nginx-body;
  fastcgi_temp_path $RUN/nginx-fastcgi;
  client_max_body_size 20m;
  server { listen 127.0.0.1:$TECH; root $RUN/technician; location = / { rewrite ^ /default.aspx last; }
    location / { include /etc/nginx/fastcgi_params; fastcgi_param PATH_INFO ""; fastcgi_param SCRIPT_FILENAME \$document_root\$fastcgi_script_name; fastcgi_pass 127.0.0.1:$((TECH + 1000)); } }
  server { listen 127.0.0.1:$CUST; root $RUN/customer; location = / { rewrite ^ /default.aspx last; }
    location / { include /etc/nginx/fastcgi_params; fastcgi_param PATH_INFO ""; fastcgi_param SCRIPT_FILENAME \$document_root\$fastcgi_script_name; fastcgi_pass 127.0.0.1:$((CUST + 1000)); } }
}
CONF
}

stop() {
  for p in "$RUN"/*.pid; do
    [ -f "$p" ] || continue
    if [ "$(basename "$p")" = nginx.pid ]; then nginx -c "$RUN/nginx.conf" -p "$RUN" -s quit 2>/dev/null || true
    else kill "$(cat "$p")" 2>/dev/null || true; fi
    rm -f "$p"
  done
}

start() {
  stop
  layout
  for site in technician:$((TECH + 1000)) customer:$((CUST + 1000)); do
    name=${site%%:*}; port=${site##*:}
    fastcgi-mono-server4 /applications=/:"$RUN/$name" /socket=tcp:127.0.0.1:$port > "$RUN/fastcgi-$name.log" 2>&1 &
    echo $! > "$RUN/fastcgi-$name.pid"
  done
  if [ -f stubs/Backend/bin/Debug/Backend.exe ]; then
    rm -rf "$RUN/store"
    mono stubs/Backend/bin/Debug/Backend.exe "$RUN/store" technician="$RUN/technician/Temp" customer="$RUN/customer/Temp" > "$RUN/backend.log" 2>&1 &
    echo $! > "$RUN/backend.pid"
  fi
  nginx -c "$RUN/nginx.conf" -p "$RUN"
  for url in http://127.0.0.1:$TECH/login.aspx http://127.0.0.1:$CUST/default.aspx; do
    for i in $(seq 1 60); do
      case "$(curl -s -o /dev/null -m 60 -w '%{http_code}' "$url")" in 000|502) sleep 1 ;; *) break ;; esac
    done
  done
  echo "technician site: http://127.0.0.1:$TECH/login.aspx  customer site: http://127.0.0.1:$CUST/default.aspx"
}

case "${1:-start}" in
  build) build ;;
  start) start ;;
  stop) stop ;;
  test)
    build
    trap stop EXIT
    # The statistics program's tests need a display: a virtual one, started first so it is up in time.
    if [ -z "$DISPLAY" ]; then Xvfb :99 -screen 0 1280x1024x24 >/dev/null 2>&1 & xvfb=$!; export DISPLAY=:99; fi
    start
    status=0
    dotnet test Helpdesk.slnx --no-build -nologo || status=$?
    [ -n "$xvfb" ] && kill $xvfb 2>/dev/null || true
    stop
    exit $status ;;
  *) echo "usage: bash helpdesk.sh build|start|stop|test"; exit 2 ;;
esac
