#!/usr/bin/env bash
# Installs what is missing, builds, starts the site on 127.0.0.1 and runs the tests against it.
set -euo pipefail
root=$(cd "$(dirname "$0")/.." && pwd)
bash "$root/scripts/start.sh"
dotnet test "$root/tests/SearchTests" -nologo
