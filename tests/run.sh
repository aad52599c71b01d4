#!/usr/bin/env bash
# Builds everything, starts the stand-ins of stubs/ (MariaDB and the board web service) and runs
# every test under Mono with xunit's console runner.
set -e
cd "$(dirname "$0")/.."
bash stubs/start.sh --stand-ins
dotnet build -nologo -v q tests/EIOBoardCustomerSync.Tests.vbproj
packages=$(dotnet nuget locals global-packages --list | sed 's/^global-packages: //')
set +e
mono "$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" tests/bin/Debug/net48/EIOBoardCustomerSync.Tests.dll | tee run/tests.log
status=${PIPESTATUS[0]}
sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3 \4/p' run/tests.log |
    while read total errors failed skipped; do echo "Tests: $((total - failed - skipped)) passed, $((errors + failed)) failed, $skipped skipped"; done
exit $status
