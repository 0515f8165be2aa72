#!/usr/bin/env bash
# Installs what is missing (Mono, MariaDB, Xvfb), starts the scores database on 127.0.0.1:3306
# with src/Scores.sql loaded, then: `test` builds and runs the tests, `start` starts the game.
set -euo pipefail
cd "$(dirname "$0")"
if ! command -v mono >/dev/null || ! command -v mariadbd >/dev/null || ! command -v xvfb-run >/dev/null; then
    apt-get update -q && DEBIAN_FRONTEND=noninteractive apt-get install -y -q mono-complete mariadb-server xvfb >/dev/null
fi
db=/tmp/matching-game-db
if ! mariadb-admin --socket=$db/socket ping >/dev/null 2>&1; then
    mkdir -p $db
    [ -d $db/data/mysql ] || mariadb-install-db --user=root --datadir=$db/data >/dev/null 2>&1
    mariadbd --user=root --datadir=$db/data --socket=$db/socket --bind-address=127.0.0.1 --port=3306 >$db/log 2>&1 &
    for _ in $(seq 60); do mariadb-admin --socket=$db/socket ping >/dev/null 2>&1 && break; sleep 1; done
fi
mariadb --socket=$db/socket < src/Scores.sql
case "${1:-}" in
    test) xvfb-run -a dotnet test tests ;;
    start) dotnet build src -o build && if [ -n "${DISPLAY:-}" ]; then mono build/MatchingGame.exe; else xvfb-run -a mono build/MatchingGame.exe; fi ;;
esac
