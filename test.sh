#!/usr/bin/env bash
# Installs what is missing, builds everything and runs all the tests under Mono, against the SQL
# Server stand-in (stubs/SqlServer), which it starts before the tests and stops after them.
#   ./test.sh          install, build, test
#   ./test.sh install  only install what is missing
#   ./test.sh example  install, build and run the example against the stand-in
set -euo pipefail
cd "$(dirname "$0")"

install() {
    local need=()
    command -v mono >/dev/null || need+=(mono-complete)
    command -v xvfb-run >/dev/null || need+=(xvfb)
    command -v xauth >/dev/null || need+=(xauth)
    command -v mariadbd >/dev/null || need+=(mariadb-server)
    if [ ${#need[@]} -gt 0 ]; then
        apt-get update
        DEBIAN_FRONTEND=noninteractive apt-get install -y "${need[@]}"
    fi
}

install
[ "${1:-}" = install ] && exit 0
trap 'stubs/SqlServer/server.sh stop' EXIT

if [ "${1:-}" = example ]; then
    dotnet build example/Example.vbproj -nologo -v q
    stubs/SqlServer/server.sh start
    mono example/bin/Debug/net48/Example.exe
    exit 0
fi

dotnet build tests/Tests.vbproj -nologo -v q
dotnet build example/Example.vbproj -nologo -v q
stubs/SqlServer/server.sh start
packages=$(dotnet nuget locals global-packages --list | sed 's/^[^:]*: *//')
runner="$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"

status=0
xvfb-run -a mono "$runner" tests/bin/Debug/net48/Tests.dll -xml TestResults.xml || status=$?
summary=$(grep -o '<assembly [^>]*>' TestResults.xml)
passed=$(sed -E 's/.* passed="([0-9]+)".*/\1/' <<<"$summary")
failed=$(sed -E 's/.* failed="([0-9]+)".*/\1/' <<<"$summary")
echo "$passed passed, $failed failed"
exit $status
