#!/usr/bin/env bash
# Installs what the program needs, starts MariaDB, builds, and runs the tests or the program.
#   bash run.sh test    build and run the tests
#   bash run.sh start   start the program (MariaDB, the web stand-in, a display)
set -euo pipefail
cd "$(dirname "$0")"
ROOT=$PWD
export MONO_IOMAP=all DOTNET_CLI_TELEMETRY_OPTOUT=1 DOTNET_NOLOGO=1
WEB_PORT=${WEB_PORT:-18080}

install() {
  local need=()
  command -v mono >/dev/null || need+=(mono-complete)
  command -v mariadbd >/dev/null || command -v mysqld >/dev/null || need+=(mariadb-server)
  command -v Xvfb >/dev/null || need+=(xvfb)
  command -v openbox >/dev/null || need+=(openbox)
  [ -e /usr/share/fonts/truetype/wqy/wqy-zenhei.ttc ] || need+=(fonts-wqy-zenhei)
  if [ ${#need[@]} -gt 0 ]; then
    apt-get update -qq
    DEBIAN_FRONTEND=noninteractive apt-get install -y -qq "${need[@]}" >/dev/null
  fi
}

database() {
  if ! mysqladmin ping --silent >/dev/null 2>&1; then
    mkdir -p /run/mysqld && chown mysql:mysql /run/mysqld
    (mysqld_safe >/dev/null 2>&1 &)
    for _ in $(seq 60); do mysqladmin ping --silent >/dev/null 2>&1 && break; sleep 1; done
  fi
  for db in "$@"; do
    mysql -uroot -e "CREATE DATABASE IF NOT EXISTS $db CHARACTER SET utf8mb4; CREATE USER IF NOT EXISTS 'taobaoke'@'localhost' IDENTIFIED BY 'taobaoke'; CREATE USER IF NOT EXISTS 'taobaoke'@'127.0.0.1' IDENTIFIED BY 'taobaoke'; GRANT ALL ON $db.* TO 'taobaoke'@'localhost'; GRANT ALL ON $db.* TO 'taobaoke'@'127.0.0.1';"
    mysql -uroot "$db" < src/schema.sql
  done
}

display() {
  if [ -z "${DISPLAY:-}" ]; then
    export DISPLAY=:${DISPLAY_NUMBER:-77}
    (Xvfb "$DISPLAY" -screen 0 1280x1024x24 >/dev/null 2>&1 &)
    sleep 2
    # A window manager, for the title bar and minimizing.
    (openbox >/dev/null 2>&1 &)
    sleep 1
  fi
}

web_stand_in() {
  mono stubs/WebStandIn/bin/Debug/net48/WebStandIn.exe "$WEB_PORT" "$ROOT/stubs/WebStandIn/data" >/dev/null 2>&1 &
  WEB_PID=$!
  export http_proxy=http://127.0.0.1:$WEB_PORT/
  sleep 1
}

case "${1:-test}" in
  test)
    install
    database taobaoke_test
    dotnet build tests/tests.vbproj -v q -nologo
    dotnet build stubs/WebStandIn/WebStandIn.vbproj -v q -nologo
    display
    web_stand_in
    export BROWSER_LOG=$ROOT/tests/bin/browser.log
    packages=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')
    status=0
    # The runner sits beside the tests, so the program's files go to the tests' own folder.
    cp "$packages/xunit.runner.console/2.9.3/tools/net472/"xunit.* tests/bin/Debug/net48/
    mono tests/bin/Debug/net48/xunit.console.exe tests/bin/Debug/net48/tests.dll -noshadow -parallel none | tee /tmp/xunit.out || status=$?
    summary=$(grep -o 'Total: [0-9]*, Errors: [0-9]*, Failed: [0-9]*, Skipped: [0-9]*' /tmp/xunit.out | tail -1 | tr -dc '0-9 ')
    read -r total errors failed skipped <<<"$summary"
    echo "$((total - errors - failed - skipped)) passed, $((errors + failed)) failed, $skipped skipped"
    kill "$WEB_PID" 2>/dev/null || true
    exit $status
    ;;
  start)
    install
    database taobaoke
    dotnet build src/part.vbproj -v q -nologo
    dotnet build stubs/WebStandIn/WebStandIn.vbproj -v q -nologo
    display
    web_stand_in
    export BROWSER_LOG=${BROWSER_LOG:-$ROOT/browser.log}
    # The program ends its own process when its window closes.
    (cd src/bin/Debug/net48 && mono part.exe) || true
    kill "$WEB_PID" 2>/dev/null || true
    ;;
esac
