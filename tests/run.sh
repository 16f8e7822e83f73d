#!/bin/sh
# Builds BQ1 and its tests and runs them under Xvfb. Needs Debian's mono-complete, xvfb and socat.
set -e
cd "$(dirname "$0")/.."
dotnet build tests/BQ1.Tests
xvfb-run -a mono "${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe" \
    tests/BQ1.Tests/bin/Debug/net48/BQ1.Tests.dll -parallel none
