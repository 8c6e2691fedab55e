#!/usr/bin/env bash
# Builds every part into app/ and runs all tests under Mono on a virtual display.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build SystemNinja.slnx
MONO_IOMAP=all xvfb-run -a mono "${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" tests/out/Launcher.Tests.dll tests/out/SystemNinja.Tests.dll
