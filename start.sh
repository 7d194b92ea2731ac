#!/bin/bash
# Starts program NAME (dorteTro, landaLio or a tool) from bin/ under Mono, with the path shim and
# WINDRIVE_ROOT (default $HOME/.windrive), where c:\ lands.
set -euo pipefail
cd "$(dirname "$0")"
NAME=${1:?usage: ./start.sh NAME}
[ -f "bin/$NAME.exe" ] || { echo "bin/$NAME.exe not found: run ./build.sh first" >&2; exit 1; }
export WINDRIVE_ROOT=${WINDRIVE_ROOT:-$HOME/.windrive}
mkdir -p "$WINDRIVE_ROOT/c"
export PATH="$PWD/stubs/notepad:$PATH"
LD_PRELOAD="$PWD/bin/winpath.so" mono "bin/$NAME.exe"
