#!/usr/bin/env bash
# ./build.sh test   installs what is missing (Debian packages, NuGet), builds and runs the tests
# ./build.sh start  builds and starts the program (under Xvfb when there is no display)
set -euo pipefail
cd "$(dirname "$0")"
root=$PWD
xvfb=""
packages="mono-complete xvfb xauth gcc libx11-dev libxtst-dev libxres-dev php-cli python3-aiosmtpd xdotool x11-utils"

install() {
    local missing=""
    for p in $packages; do dpkg -s "$p" >/dev/null 2>&1 || missing="$missing $p"; done
    if [ -n "$missing" ]; then
        apt-get update -q
        DEBIAN_FRONTEND=noninteractive apt-get install -y -q $missing
    fi
}

display() {
    if [ -z "${DISPLAY:-}" ]; then
        # Xvfb picks a free display and writes its number once it accepts clients.
        local number
        number=$(mktemp)
        Xvfb -displayfd 3 -screen 0 1280x1024x24 3>"$number" >/dev/null 2>&1 &
        xvfb=$!
        for _ in $(seq 100); do [ -s "$number" ] && break; sleep 0.1; done
        export DISPLAY=":$(cat "$number")"
        echo "Xvfb runs on display $DISPLAY" >&2
    fi
}

# The stand-ins: stubs/ comes first on PATH (shutdown, xdg-open); libuser32.so lies beside the exe.
export PATH="$root/stubs:$PATH" LD_LIBRARY_PATH="$root/src/bin/Debug/net48" MONO_IOMAP=all

case "${1:-}" in
test)
    install
    dotnet build tests -nologo -v q
    display
    tmp=$(mktemp -d)
    export XDG_DATA_HOME="$tmp/data" XDG_CONFIG_HOME="$tmp/config" STUB_LOG="$tmp/stub.log" SMTP_LOG="$tmp/smtp.log"
    /usr/bin/python3 -u -m aiosmtpd -n -l 127.0.0.1:2525 >"$SMTP_LOG" 2>&1 &
    smtp=$!
    php -S 127.0.0.1:8088 -t stubs >/dev/null 2>&1 &
    web=$!
    trap 'kill $smtp $web $xvfb 2>/dev/null || true' EXIT
    sleep 1
    runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
    status=0
    # Into a file, not a pipe: a program a test starts keeps a pipe open after the runner ends.
    mono "$runner" tests/bin/Debug/net48/SimpleScriptCreator.Tests.dll -parallel none -noappdomain >"$tmp/out" 2>&1 || status=$?
    cat "$tmp/out"
    grep -o 'Total: [0-9]*, Errors: [0-9]*, Failed: [0-9]*, Skipped: [0-9]*' "$tmp/out" |
        awk -F'[:,] *' '{ printf "%d passed, %d failed, %d skipped\n", $2 - $4 - $6 - $8, $4 + $6, $8 }'
    exit $status
    ;;
start)
    install
    dotnet build src -nologo -v q
    display
    exec mono src/bin/Debug/net48/SimpleScriptCreator.exe
    ;;
*)
    echo "usage: ./build.sh test | start" >&2
    exit 2
    ;;
esac
