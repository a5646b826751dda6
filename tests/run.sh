#!/usr/bin/env bash
# Builds the program and its tests, then runs the tests with xunit's console runner under Mono
# and Xvfb. Extra arguments go to the runner (e.g. -class mitaro.Tests.StartTests).
set -euo pipefail
cd "$(dirname "$0")"
dotnet build -nologo -v q mitaro.Tests.vbproj
# The runner is copied beside the tests, so that Application.StartupPath (where the program
# looks for las.template and reports/) is the tests' output folder.
cp "${NUGET_PACKAGES:-$HOME/.nuget/packages}"/xunit.runner.console/2.9.3/tools/net48/* bin/Debug/net48/
cd bin/Debug/net48
LANG=nl_NL.UTF-8 MONO_IOMAP=all timeout 1500 xvfb-run -a mono xunit.console.exe mitaro.Tests.dll -noshadow -parallel none "$@"
