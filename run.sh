#!/bin/bash
# Builds BQ1 and the stand-in for the controller (stubs/), joins them by a pseudo-terminal pair and
# starts BQ1 on it; socat and the stand-in are stopped when BQ1 exits. Installs nothing: it needs
# dotnet, mono-complete, socat, gcc and (without a DISPLAY) xvfb.
# Usage: ./run.sh [controller model, default HAT553]
set -e
cd "$(dirname "$0")"
dotnet build -nologo -v q src/BQ1.vbproj
dotnet build -nologo -v q stubs/Controller/Controller.vbproj
mkdir -p stubs/bin
gcc -shared -fPIC -o stubs/bin/libptyfix.so stubs/ptyfix.c -ldl

TMP=$(mktemp -d)
PIDS=()
cleanup() {
    for p in "${PIDS[@]}"; do kill "$p" 2>/dev/null || true; done
    rm -rf "$TMP"
}
trap cleanup EXIT

socat pty,raw,echo=0,link="$TMP/controller" pty,raw,echo=0,link="$TMP/bq1" &
PIDS+=($!)
for i in $(seq 50); do [ -e "$TMP/controller" ] && [ -e "$TMP/bq1" ] && break; sleep 0.1; done
mono stubs/Controller/bin/Debug/net48/Controller.exe "$TMP/controller" stubs/controller.txt > stubs/bin/controller.log &
PIDS+=($!)
echo "stand-in for the controller started; its log: stubs/bin/controller.log"

X=()
[ -z "$DISPLAY" ] && X=(xvfb-run -a)
"${X[@]}" env LD_PRELOAD="$PWD/stubs/bin/libptyfix.so" MONO_IOMAP=all \
    mono src/bin/Debug/net48/BQ1.exe "$TMP/bq1" "${1:-HAT553}"
