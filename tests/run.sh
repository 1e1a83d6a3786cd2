#!/bin/sh
# Builds the program, the world client's stand-in and the tests, then runs the tests under Mono
# and Xvfb, installing Mono and Xvfb from Debian's packages where they are missing.
set -e
cd "$(dirname "$0")/.."
if ! command -v xvfb-run >/dev/null || ! command -v xauth >/dev/null || [ ! -f /usr/lib/mono/4.5/System.Windows.Forms.dll ]; then
    apt-get update -qq
    DEBIAN_FRONTEND=noninteractive apt-get install -y -qq mono-devel libmono-system-windows-forms4.0-cil xvfb xauth
fi
dotnet build tests/BingoCard.Tests.vbproj
packages=$(dotnet nuget locals global-packages --list | sed 's/^global-packages: //')
xvfb-run -a mono "$packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe" \
    tests/bin/Debug/net48/BingoCard.Tests.dll -noshadow
