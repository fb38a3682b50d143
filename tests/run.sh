#!/bin/bash
# Builds the game and its tests, then runs the tests under Mono on the display that DISPLAY names.
set -e
cd "$(dirname "$0")"
dotnet build DuodecimScripta.Tests.vbproj -nologo -v q
packages=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')
mono "$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" \
    bin/Debug/net48/DuodecimScripta.Tests.dll -parallel none -noappdomain
