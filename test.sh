#!/usr/bin/env bash
# Builds the solution and runs the tests under Mono and Xvfb; exits non-zero when either fails.
set -eu
cd "$(dirname "$0")"
dotnet restore FrontEndApps.sln
dotnet build FrontEndApps.sln --no-restore
packages=$(dotnet nuget locals global-packages --list | sed 's/^global-packages: //')
export MONO_IOMAP=all
xvfb-run -a mono "$packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe" tests/bin/Debug/net48/Tests.dll -parallel none
