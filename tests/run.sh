#!/bin/bash
# Builds the tests and runs them with xunit's console runner under Mono, through start.sh so that
# they have an X display and the SMTP stand-in.
set -e
cd "$(dirname "$0")/.."
dotnet build tests -c Release -nologo -v q
./start.sh mono "${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" \
    tests/bin/Release/net48/Licence.Tests.dll -parallel none
