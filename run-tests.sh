#!/usr/bin/env bash
# Builds the program, the stand-ins in stubs/ and the tests, then runs every test under Mono and
# Xvfb. Installs Mono and Xvfb from Debian where they are missing. Prints "N passed, N failed".
set -u
cd "$(dirname "$0")"
if ! command -v mono >/dev/null || ! command -v xvfb-run >/dev/null; then
    apt-get update -qq && DEBIAN_FRONTEND=noninteractive apt-get install -y -qq mono-complete xvfb xauth >/dev/null || exit 1
fi
dotnet build StatManager.sln -nologo -v q -clp:ErrorsOnly || exit 1
export MONO_IOMAP=all
export XDG_DATA_HOME="$(mktemp -d)"
runner="$(find "${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48" -name xunit.console.exe | head -1)"
log="$(mktemp)"
(timeout 1800 xvfb-run -a -s "-screen 0 1280x1024x24" mono "$runner" tests/StatManager.Tests/bin/Debug/net48/StatManager.Tests.dll -noshadow -parallel none -verbose 2>&1 | tee "$log"; exit "${PIPESTATUS[0]}") &
pid=$!
# Under Mono the runner now and then deadlocks unloading the tests' AppDomain after the last test
# (its timer thread, aborted mid-sort, calls Environment.Exit): a minute after "Finished:" it is
# stopped, and the results are counted from the per-test [FINISHED] and [FAIL] lines.
finished=""
while kill -0 "$pid" 2>/dev/null; do
    [ -z "$finished" ] && grep -q '^  Finished:' "$log" && finished=$(date +%s)
    if [ -n "$finished" ] && [ $(( $(date +%s) - finished )) -gt 60 ]; then
        pkill -9 -f "^mono $runner"
        break
    fi
    sleep 2
done
wait "$pid"
status=$?
summary="$(grep -E 'Total: [0-9]+, Errors: [0-9]+, Failed: [0-9]+, Skipped: [0-9]+' "$log" | tail -1)"
if [ -z "$summary" ] && [ -n "$finished" ]; then
    summary="Total: $(grep -c '\[FINISHED\]' "$log"), Errors: 0, Failed: $(grep -c '\[FAIL\]' "$log"), Skipped: 0"
    status=0
fi
total=$(sed -E 's/.*Total: ([0-9]+).*/\1/' <<<"$summary")
errors=$(sed -E 's/.*Errors: ([0-9]+).*/\1/' <<<"$summary")
failed=$(sed -E 's/.*Failed: ([0-9]+).*/\1/' <<<"$summary")
skipped=$(sed -E 's/.*Skipped: ([0-9]+).*/\1/' <<<"$summary")
if [ -z "$summary" ]; then echo "0 passed, 1 failed"; exit 1; fi
echo "$((total - failed - skipped)) passed, $((failed + errors)) failed"
[ "$status" -eq 0 ] && [ "$failed" -eq 0 ] && [ "$errors" -eq 0 ]
