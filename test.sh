#!/usr/bin/env bash
# Installs what is missing, builds everything and runs all the tests under Mono.
#   ./test.sh          install, build, test
#   ./test.sh install  only install what is missing
set -euo pipefail
cd "$(dirname "$0")"

install() {
    local need=()
    command -v mono >/dev/null || need+=(mono-complete)
    command -v xvfb-run >/dev/null || need+=(xvfb)
    command -v xauth >/dev/null || need+=(xauth)
    if [ ${#need[@]} -gt 0 ]; then
        apt-get update
        DEBIAN_FRONTEND=noninteractive apt-get install -y "${need[@]}"
    fi
}

install
[ "${1:-}" = install ] && exit 0

dotnet build tests/Tests.vbproj -nologo -v q
packages=$(dotnet nuget locals global-packages --list | sed 's/^[^:]*: *//')
runner="$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"

status=0
xvfb-run -a mono "$runner" tests/bin/Debug/net48/Tests.dll -xml TestResults.xml || status=$?
summary=$(grep -o '<assembly [^>]*>' TestResults.xml)
passed=$(sed -E 's/.* passed="([0-9]+)".*/\1/' <<<"$summary")
failed=$(sed -E 's/.* failed="([0-9]+)".*/\1/' <<<"$summary")
echo "$passed passed, $failed failed"
exit $status
