#!/usr/bin/env bash
# Starts the program the way a user runs it: builds it when it is not built yet, builds the
# sample team file in the shared data folder when it is missing, and runs it under Mono (under
# Xvfb when there is no display).
set -u
cd "$(dirname "$0")"
if ! command -v mono >/dev/null || ! command -v xvfb-run >/dev/null || ! command -v sqlite3 >/dev/null; then
    apt-get update -qq && DEBIAN_FRONTEND=noninteractive apt-get install -y -qq mono-complete xvfb xauth sqlite3 >/dev/null || exit 1
fi
exe=src/bin/Debug/net48/StatManager.exe
[ -f "$exe" ] || dotnet build StatManager.sln -nologo -v q -clp:ErrorsOnly || exit 1
export MONO_IOMAP=all
appdir=/usr/share/BaseballStatManager
if [ ! -f "$appdir/sample.vdb3" ]; then
    mkdir -p "$appdir" && cat src/Schema.sql data/sample.sql | sqlite3 "$appdir/sample.vdb3" || exit 1
fi
if [ -z "${DISPLAY:-}" ]; then
    exec xvfb-run -a -s "-screen 0 1280x1024x24" mono "$exe" "$@"
fi
exec mono "$exe" "$@"
