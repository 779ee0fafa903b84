#!/usr/bin/env bash
# Builds both parts and runs the controller program's tests under Mono and Xvfb.
set -euo pipefail
cd "$(dirname "$0")"

dotnet build 001_CoilGenerator/src/CoilGenerator.csproj
dotnet build 002_RENLEVIK/tests/Tests.vbproj

# The tests keep their settings (Mono's registry follows HOME) in a fresh folder of their own.
# The last argument is the machine number the program reads at its start: "-maxthreads 1" ends the
# command line with "1", so the program connects to controller 1 (the stand-in) as `App.exe 1` does.
home=$(mktemp -d)
out=002_RENLEVIK/tests/bin/Debug/net48
HOME="$home" MONO_IOMAP=all xvfb-run -a mono ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe \
  "$out/Tests.dll" -noshadow -parallel none -maxthreads 1
