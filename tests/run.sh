#!/usr/bin/env bash
# Builds the program, its stand-ins and the tests, then runs the tests under Mono on an Xvfb display.
set -eo pipefail
cd "$(dirname "$0")/.."
dotnet build tests/AppForms.Tests/AppForms.Tests.vbproj -nologo -v q
export MONO_IOMAP=all
# Mono's user32 emulation logs every SendMessage call; those lines are left out.
xvfb-run -a -s "-screen 0 1280x1024x24" mono ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe \
  tests/AppForms.Tests/bin/Debug/net48/AppForms.Tests.dll -parallel none -noshadow 2>&1 | grep --line-buffered -v '^SendMessage ('
