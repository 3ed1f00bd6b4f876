#!/bin/bash
# Builds the site, starts it, runs the tests against it and stops it again.
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build src/App.vbproj
export SITE_URL=http://127.0.0.1:${PORT:-8080}
scripts/start.sh
trap 'scripts/start.sh stop' EXIT
dotnet test tests/Tests.vbproj
