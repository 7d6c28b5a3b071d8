#!/usr/bin/env bash
# bash run.sh test  - builds the program and runs all its tests
# bash run.sh start - builds and starts the program
# Both first install what is missing (Debian's packages) and start the accounts database on 127.0.0.1:3306.
set -euo pipefail
cd "$(dirname "$0")"
data=$PWD/.data

missing=$(for p in mono-runtime mono-devel libmono-system-windows-forms4.0-cil xvfb xauth mariadb-server; do
    dpkg -s "$p" >/dev/null 2>&1 || echo "$p"; done)
if [ -n "$missing" ]; then
    apt-get update -qq
    DEBIAN_FRONTEND=noninteractive apt-get install -y -qq $missing >/dev/null
fi

if ! mariadb -h 127.0.0.1 -P 3306 -u root -e 'SELECT 1' >/dev/null 2>&1; then
    mkdir -p "$data"
    [ -d "$data/db/mysql" ] || mariadb-install-db --auth-root-authentication-method=normal --datadir="$data/db" >"$data/db-install.log" 2>&1
    setsid mariadbd --user=root --bind-address=127.0.0.1 --port=3306 --datadir="$data/db" --socket="$data/db/sock" >"$data/db.log" 2>&1 < /dev/null &
    for _ in $(seq 60); do mariadb -h 127.0.0.1 -P 3306 -u root -e 'SELECT 1' >/dev/null 2>&1 && break; sleep 1; done
fi
mariadb -h 127.0.0.1 -P 3306 -u root < src/security_part.sql

export MONO_IOMAP=all
display=()
[ -n "${DISPLAY:-}" ] || display=(xvfb-run -a)
case "${1:-}" in
    test) "${display[@]}" dotnet test tests/Enrollment.Tests.vbproj ;;
    start) dotnet build src/Enrollment.vbproj && "${display[@]}" mono src/bin/Debug/net48/Enrollment.exe ;;
    *) echo "usage: bash run.sh test|start" >&2; exit 2 ;;
esac
