#!/usr/bin/env bash
# Installs what is missing, builds, starts the site and its database, and runs the tests against them
set -euo pipefail
cd "$(dirname "$0")/.."
bash scripts/start.sh
dotnet test tests/Tests.vbproj -nologo
