#!/bin/sh
# Builds BQ1 and its tests and runs them under Xvfb. Needs Debian's mono-complete, xvfb and socat,
# and gcc. The serial tests need the stand-in for the controller (stubs/) built and stubs/ptyfix.c
# preloaded, so that Mono's SerialPort opens a pseudo-terminal.
set -e
cd "$(dirname "$0")/.."
dotnet build tests/BQ1.Tests
dotnet build stubs/Controller/Controller.vbproj
mkdir -p stubs/bin
gcc -shared -fPIC -o stubs/bin/libptyfix.so stubs/ptyfix.c -ldl
xvfb-run -a env LD_PRELOAD="$PWD/stubs/bin/libptyfix.so" \
    mono "${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe" \
    tests/BQ1.Tests/bin/Debug/net48/BQ1.Tests.dll -parallel none "$@"
