#!/usr/bin/env bash
# Builds the site and the SQL Server stand-in, and starts or stops them on 127.0.0.1:
#   run/site.sh start [SQL scripts...]   stand-in on 14330 (schema, then the scripts), fastcgi-mono-server4 on 9000, nginx on 8080
#   run/site.sh stop
set -e
top=$(cd "$(dirname "$0")/.." && pwd)
state=/tmp/pendingprocedures
export MONO_IOMAP=all

stop() {
    [ -f $state/nginx.pid ] && nginx -p $state -c "$top/run/nginx.conf" -s stop 2>/dev/null || true
    for p in $state/*.pid; do [ -f "$p" ] && { kill "$(cat "$p")" 2>/dev/null || true; }; rm -f "$p"; done
    return 0
}

wait_port() {
    for _ in $(seq 60); do (echo > /dev/tcp/127.0.0.1/$1) 2>/dev/null && return 0; sleep 1; done
    echo "port $1 did not open" >&2; return 1
}

case "$1" in
start)
    shift
    stop
    mkdir -p $state/tmp
    dotnet build "$top/src/App.vbproj" -nologo -v q
    dotnet build "$top/stubs/SqlServer/SqlServer.vbproj" -nologo -v q
    rm -f $state/his.db
    mono "$top/stubs/SqlServer/bin/SqlServer.exe" 14330 $state/his.db "$top/src/App_Data/PendingProcedures.sql" "$@" > $state/sqlserver.log 2>&1 &
    echo $! > $state/sqlserver.pid
    fastcgi-mono-server4 /applications=/:"$top/src" /socket=tcp:127.0.0.1:9000 > $state/fastcgi.log 2>&1 &
    echo $! > $state/fastcgi.pid
    wait_port 14330; wait_port 9000
    nginx -p $state -c "$top/run/nginx.conf"
    wait_port 8080
    echo "Pending Procedures: http://127.0.0.1:8080/NS/PendingProcedures.aspx"
    ;;
stop) stop ;;
*) echo "usage: $0 start [SQL scripts...] | stop" >&2; exit 2 ;;
esac
