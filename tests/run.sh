#!/usr/bin/env bash
# Builds both parts, the stand-ins and the tests, then runs the tests under Mono on a virtual
# display, with a fresh home folder and the update-server stand-in reached through http_proxy.
# Mono now and then fails to open the display at start-up; that run is tried again.
set -eo pipefail
cd "$(dirname "$0")/.."
dotnet build tests/Tests.vbproj -nologo -v quiet
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
export HOME="$(mktemp -d)" MONO_IOMAP=all http_proxy=http://127.0.0.1:8181 no_proxy=
log="$HOME/tests.log"
for attempt in 1 2 3; do
    status=0
    xvfb-run -a -s "-screen 0 1280x1024x24" mono "$runner" tests/bin/Debug/net48/Tests.dll -noshadow "$@" 2>&1 | tee "$log" || status=$?
    grep -q "Could not open display" "$log" || break
done
if [[ "$(grep "Total:" "$log")" =~ Total:\ ([0-9]+),\ Errors:\ ([0-9]+),\ Failed:\ ([0-9]+),\ Skipped:\ ([0-9]+) ]]; then
    echo "$((BASH_REMATCH[1] - BASH_REMATCH[2] - BASH_REMATCH[3] - BASH_REMATCH[4])) passed, $((BASH_REMATCH[2] + BASH_REMATCH[3])) failed, ${BASH_REMATCH[4]} skipped"
fi
exit $status
