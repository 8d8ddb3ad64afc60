#!/bin/bash
# Builds the program and its tests, prepares the local MariaDB, and runs the tests under Mono and
# Xvfb. The runner's summary ends with "Total: N, Errors: N, Failed: N, Skipped: N".
set -e
cd "$(dirname "$0")/.."
bash stubs/setup-db.sh
dotnet build tests -nologo -v q -clp:ErrorsOnly
packages=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')
# The runner sits beside the tests, so that Application.StartupPath is the tests' folder.
cp "$packages"/xunit.runner.console/2.9.3/tools/net48/* tests/bin/Debug/net48/
xvfb-run -a mono tests/bin/Debug/net48/xunit.console.exe tests/bin/Debug/net48/ExportToPMSComancheSetting.Tests.dll -noappdomain -parallel none "$@"
