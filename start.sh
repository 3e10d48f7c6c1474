#!/usr/bin/env bash
# Starts the program the way a user runs it: builds it when it is not built yet, builds the
# sample team file in the shared data folder when it is missing, starts the stand-in web server
# (stubs/WebServer) unless one answers on its port, and runs the program under Mono (under Xvfb
# when there is no display) with http_proxy pointing at that server.
set -u
cd "$(dirname "$0")"
if ! command -v mono >/dev/null || ! command -v xvfb-run >/dev/null || ! command -v sqlite3 >/dev/null; then
    apt-get update -qq && DEBIAN_FRONTEND=noninteractive apt-get install -y -qq mono-complete xvfb xauth sqlite3 >/dev/null || exit 1
fi
exe=src/bin/Debug/net48/StatManager.exe
web=stubs/WebServer/bin/Debug/net48/WebServer.exe
[ -f "$exe" ] && [ -f "$web" ] || dotnet build StatManager.sln -nologo -v q -clp:ErrorsOnly || exit 1
export MONO_IOMAP=all
appdir=/usr/share/BaseballStatManager
if [ ! -f "$appdir/sample.vdb3" ]; then
    mkdir -p "$appdir" && cat src/Schema.sql data/sample.sql | sqlite3 "$appdir/sample.vdb3" || exit 1
fi
port="${SMO_PORT:-8123}"
if ! (exec 3<>"/dev/tcp/127.0.0.1/$port") 2>/dev/null; then
    data="${SMO_DATA:-$HOME/.statmanager-web}"
    mkdir -p "$data"
    nohup mono "$web" "$port" "$data" "${SMO_USER:-coach}" "${SMO_PASSWORD:-password}" "${UPDATE_VERSION:-4.2.0.0}" >"$data/webserver.log" 2>&1 &
    echo $! >"$data/webserver.pid"
    for _ in $(seq 50); do (exec 3<>"/dev/tcp/127.0.0.1/$port") 2>/dev/null && break; sleep 0.2; done
fi
export http_proxy="http://127.0.0.1:$port" HTTP_PROXY="http://127.0.0.1:$port"
if [ -z "${DISPLAY:-}" ]; then
    exec xvfb-run -a -s "-screen 0 1280x1024x24" mono "$exe" "$@"
fi
exec mono "$exe" "$@"
