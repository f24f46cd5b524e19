#!/bin/sh
# Builds the program and its tests, starts the printer stand-in and runs the tests under Xvfb,
# with the browser stand-in on the PATH.
set -e
cd "$(dirname "$0")/.."
dotnet build tests/CalsaNo.Tests -nologo -v q -clp:ErrorsOnly
sh stubs/printer.sh
runner="$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
PATH="$PWD/stubs:$PATH" timeout 1800 xvfb-run -a mono "$runner" tests/CalsaNo.Tests/bin/Debug/net48/CalsaNo.Tests.dll -noappdomain -parallel none
