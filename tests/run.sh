#!/usr/bin/env bash
# Installs what the build and the tests need, builds the program and its tests, and runs the tests
# with Mono under Xvfb. Fails when a test fails.
set -euo pipefail
cd "$(dirname "$0")/.."
packages="mono-runtime mono-devel libmono-system-windows-forms4.0-cil libmono-system-xml4.0-cil libmono-system-drawing4.0-cil libmono-system-xml-linq4.0-cil xvfb xauth gcc"
if ! dpkg -s $packages >/dev/null 2>&1; then
  apt-get update
  DEBIAN_FRONTEND=noninteractive apt-get install -y --no-install-recommends $packages
fi
dotnet build tests/EuroSinging5.Tests.vbproj
nuget=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')
MONO_IOMAP=all xvfb-run -a mono "$nuget/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" tests/bin/Debug/net48/EuroSinging5.Tests.dll -noshadow
