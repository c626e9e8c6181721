#!/usr/bin/env bash
# Builds everything and runs the tests under Mono inside Xvfb; its exit status is the tests'.
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build ExcelMesajSistemi.slnx -c Release -nologo -v q
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe"
export MONO_IOMAP=all
xvfb-run -a mono "$runner" tests/bin/Release/net48/ExcelMesajSistemi.Tests.dll -parallel none -noshadow "$@"
