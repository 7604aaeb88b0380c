#!/bin/bash
# Builds XSkyBox if needed and starts it with Mono.
set -euo pipefail
cd "$(dirname "$0")"
source ./env.sh
dotnet build src/App.vbproj -nologo -v q
run_mono src/bin/Debug/net48/xSkyBox.exe
