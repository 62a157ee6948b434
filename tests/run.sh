#!/usr/bin/env bash
# Builds Reg, SelroNex, the stand-ins and the tests, then runs the tests with Mono under Xvfb.
# The runner is copied beside the tests, so the program finds its System and Documentation files
# beside the running exe as it does when installed.
set -eo pipefail
cd "$(dirname "$0")/.."
export MONO_IOMAP=all ALSA_CONFIG_PATH="$PWD/.ci/asound-null.conf" PATH="$PWD/stubs/StepsRecorder/bin/Release/net48:$PATH"
dotnet build tests/Tests.vbproj -c Release -nologo -v q
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net472"
cp "$runner"/xunit.console.exe* "$runner"/xunit.runner.*.dll tests/bin/Release/net48/
xvfb-run -a -s "-screen 0 1920x1200x24" mono tests/bin/Release/net48/xunit.console.exe tests/bin/Release/net48/Tests.dll -noshadow
