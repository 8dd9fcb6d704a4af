#!/bin/bash
# Builds every project of EnterpriseApplications.sln and runs every test assembly under Mono (a hung run is stopped
# after 20 minutes); exits non-zero on a failure.
set -u
cd "$(dirname "$0")"
export MONO_IOMAP=all
dotnet build EnterpriseApplications.sln -nologo -v:q -clp:ErrorsOnly || exit 1
runner=~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe
rc=0
for t in tests/*/bin/Debug/net48/*.Tests.dll; do
  [ -f "$t" ] || continue
  timeout 1200 xvfb-run -a mono "$runner" "$t" -noappdomain || rc=1
done
exit $rc
