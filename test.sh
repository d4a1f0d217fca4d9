#!/usr/bin/env bash
# Builds and (re)starts the site with start.sh, builds the tests and runs them; exits with the runner's status.
set -e
cd "$(dirname "$0")"
./start.sh
dotnet build tests/Tests.vbproj -nologo -v q
exec mono "${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" tests/bin/Tests.dll
