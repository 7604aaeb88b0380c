#!/bin/bash
# Builds everything and runs all tests under Mono (under Xvfb when there is no display).
set -euo pipefail
cd "$(dirname "$0")"
source ./env.sh
dotnet build tests/App.Tests.vbproj -nologo -v q
packages=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')
run_mono "$packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe" \
    tests/bin/Debug/net48/App.Tests.dll -parallel none -noappdomain
