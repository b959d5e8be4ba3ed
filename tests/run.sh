#!/bin/bash
# Installs what the build and tests need, builds, and runs the tests under Mono and Xvfb.
set -e
cd "$(dirname "$0")/.."
apt-get update -qq
DEBIAN_FRONTEND=noninteractive apt-get install -y -qq --no-install-recommends mono-complete libgdiplus xvfb xauth >/dev/null
dotnet build tests/SearchDuplicateFiles.Tests.vbproj
MONO_IOMAP=all xvfb-run -a mono "${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" \
    tests/bin/Debug/net48/SearchDuplicateFiles.Tests.dll -parallel none -noshadow
