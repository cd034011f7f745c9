#!/bin/bash
# Builds the program, the stand-ins and the tests, and runs every test under Mono and Xvfb.
set -e
cd "$(dirname "$0")"
. ./env.sh
dotnet build tests/Tests.vbproj -v q -nologo
runner=$(ls -d ~/.nuget/packages/xunit.runner.console/*/tools/net48 | tail -1)
cd tests/bin/Debug/net48
# The runner is copied beside the tests so that Application.StartupPath is the program's folder.
cp -u "$runner"/* .
xvfb-run -a mono xunit.console.exe Tests.dll -parallel none "$@"
