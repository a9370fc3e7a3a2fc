#!/bin/bash
# Builds the program and its tests, starts the database stand-in, and runs the tests under Mono
# (on the display that DISPLAY names: Xvfb in .ci/run).
set -e
cd "$(dirname "$0")/.."
bash stubs/SqlServer/start-db.sh
dotnet build tests/CalroZa.Tests/CalroZa.Tests.vbproj -v q -nologo
out=tests/CalroZa.Tests/bin/Debug/net48
cp stubs/SqlServer/ConnectionStrings.config "$out/"
MONO_IOMAP=all mono ~/.nuget/packages/nunit.consolerunner/3.16.3/tools/nunit3-console.exe "$out/CalroZa.Tests.dll" --noresult --workers=1
