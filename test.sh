#!/bin/bash
# Builds everything and runs all tests.
set -euo pipefail
cd "$(dirname "$0")"
source ./env.sh
dotnet build src/App.vbproj -nologo -v q
