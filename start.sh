#!/bin/bash
# Starts program NAME (dorteTro, landaLio or a tool) from bin/ under Mono, with the path shim and
# WINDRIVE_ROOT (default $HOME/.windrive), where c:\ lands; dorteTro and landaLio with the stand-in server.
set -euo pipefail
cd "$(dirname "$0")"
NAME=${1:?usage: ./start.sh NAME}
[ -f "bin/$NAME.exe" ] || { echo "bin/$NAME.exe not found: run ./build.sh first" >&2; exit 1; }
export WINDRIVE_ROOT=${WINDRIVE_ROOT:-$HOME/.windrive}
mkdir -p "$WINDRIVE_ROOT/c"
export PATH="$PWD/stubs/notepad:$PATH"
if [ "$NAME" != dorteTro ] && [ "$NAME" != landaLio ]; then
    exec env LD_PRELOAD="$PWD/bin/winpath.so" mono "bin/$NAME.exe"
fi
# dorteTro and landaLio reach the stand-in exam and update server (stubs/server) through http_proxy: it runs
# on a free port of 127.0.0.1 until the program and every program it started (its process group) have ended.
LOG=$(mktemp)
mono bin/server.exe stubs/server/data 0 > "$LOG" &
SERVER=$!
trap 'kill $SERVER; rm -f "$LOG"' EXIT
until PORT=$(grep -o '127\.0\.0\.1:[0-9]*' "$LOG"); do kill -0 $SERVER; sleep 0.2; done
export http_proxy=http://$PORT
set -m
LD_PRELOAD="$PWD/bin/winpath.so" mono "bin/$NAME.exe" &
PROGRAM=$!
wait $PROGRAM || STATUS=$?
while kill -0 -- -$PROGRAM 2>/dev/null; do sleep 1; done
exit ${STATUS:-0}
