#!/bin/sh
# Builds the program and its tests, then runs the tests under Mono inside Xvfb, one at a time.
cd "$(dirname "$0")/.." || exit 1
dotnet build tests/SelteMex.Tests.vbproj -c Release -nologo -v q || exit 1
export MONO_IOMAP=all PATH="$PWD/stubs:$PATH"
xvfb-run -a -s "-screen 0 1280x1024x24" mono "${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" \
    tests/bin/Release/net48/SelteMex.Tests.dll -parallel none -noappdomain "$@"
