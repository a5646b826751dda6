#!/usr/bin/env bash
# Builds the program and its tests, then runs the tests with xunit's console runner under Mono
# and Xvfb. Extra arguments go to the runner (e.g. -class mitaro.Tests.StartTests).
set -euo pipefail
cd "$(dirname "$0")"
dotnet build -nologo -v q mitaro.Tests.vbproj
runner=$(ls -d "${NUGET_PACKAGES:-$HOME/.nuget/packages}"/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)
LANG=nl_NL.UTF-8 MONO_IOMAP=all xvfb-run -a mono "$runner" bin/Debug/net48/mitaro.Tests.dll -noshadow -parallel none "$@"
