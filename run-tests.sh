#!/usr/bin/env bash
# Builds every project and runs the tests under Mono inside a virtual display.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build tests/PortablesPro.Tests.vbproj -nologo -v q
runner="$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')/xunit.runner.console/2.9.3/tools/net452/xunit.console.exe"
cd tests/bin/Debug
xvfb-run -a mono "$runner" PortablesPro.Tests.dll -parallel none "$@"
