#!/usr/bin/env bash
# Builds everything, starts the SQL Server stand-in (schema alone) and the site, runs the tests, stops them again.
top=$(cd "$(dirname "$0")/.." && pwd)
"$top/run/site.sh" start || { "$top/run/site.sh" stop; exit 1; }
dotnet build "$top/tests/Tests.vbproj" -nologo -v q &&
    mono ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe "$top/tests/bin/Tests.dll"
status=$?
"$top/run/site.sh" stop
exit $status
