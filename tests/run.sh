#!/usr/bin/env bash
# Builds KCatch and its tests, then runs the tests under Mono in a virtual display, with a HOME of
# their own so that Mono's registry (kept under HOME) starts empty.
set -e
cd "$(dirname "$0")/.."
dotnet build tests/kcatch.Tests.vbproj -nologo -v q
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
HOME=$(mktemp -d) MONO_IOMAP=all xvfb-run -a mono "$runner" tests/bin/Debug/net48/kcatch.Tests.dll -noappdomain "$@"
