#!/usr/bin/env bash
# bash run.sh test  - builds the program and runs all its tests
# bash run.sh start - builds and starts the program
# Both first install what is missing (Debian's packages, the npm registry) and start, on 127.0.0.1,
# the accounts database (port 3306) and the mail server of stubs/ (SMTP 2525, messages at http://127.0.0.1:1080).
set -euo pipefail
cd "$(dirname "$0")"
data=$PWD/.data

missing=$(for p in mono-runtime mono-devel libmono-system-windows-forms4.0-cil xvfb xauth mariadb-server; do
    dpkg-query -W -f='${Status}\n' "$p" 2>/dev/null | grep -q 'ok installed' || echo "$p"; done)
if [ -n "$missing" ]; then
    apt-get update -qq
    DEBIAN_FRONTEND=noninteractive apt-get install -y -qq $missing >/dev/null
fi

mkdir -p "$data"
if ! mariadb -h 127.0.0.1 -P 3306 -u root -e 'SELECT 1' >/dev/null 2>&1; then
    [ -d "$data/db/mysql" ] || mariadb-install-db --auth-root-authentication-method=normal --datadir="$data/db" >"$data/db-install.log" 2>&1
    setsid mariadbd --user=root --bind-address=127.0.0.1 --port=3306 --datadir="$data/db" --socket="$data/db/sock" >"$data/db.log" 2>&1 < /dev/null &
    for _ in $(seq 60); do mariadb -h 127.0.0.1 -P 3306 -u root -e 'SELECT 1' >/dev/null 2>&1 && break; sleep 1; done
fi
mariadb -h 127.0.0.1 -P 3306 -u root < src/security_part.sql

command -v npm >/dev/null || DEBIAN_FRONTEND=noninteractive apt-get install -y -qq nodejs npm >/dev/null
[ -d stubs/node_modules/maildev ] || npm ci --prefix stubs --silent
if ! (: <>/dev/tcp/127.0.0.1/2525) 2>/dev/null; then
    setsid stubs/node_modules/.bin/maildev --smtp 2525 --web 1080 --ip 127.0.0.1 >"$data/mail.log" 2>&1 < /dev/null &
    for _ in $(seq 30); do (: <>/dev/tcp/127.0.0.1/2525) 2>/dev/null && break; sleep 1; done
fi

export MONO_IOMAP=all
display=()
[ -n "${DISPLAY:-}" ] || display=(xvfb-run -a)
case "${1:-}" in
    test) "${display[@]}" dotnet test tests/Enrollment.Tests.vbproj ;;
    start) dotnet build src/Enrollment.vbproj && "${display[@]}" mono src/bin/Debug/net48/Enrollment.exe ;;
    *) echo "usage: bash run.sh test|start" >&2; exit 2 ;;
esac
