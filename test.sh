#!/usr/bin/env bash
# Builds every part and runs all tests under Mono. Needs a display: run it under xvfb-run -a
# where there is none.
set -eu
cd "$(dirname "$0")"
dotnet build Velriren.slnx -nologo -v quiet
runner=$(ls -d ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net472)/xunit.console.exe
status=0
for tests in build/*.Tests/*.Tests.dll; do
  mono "$runner" "$tests" -parallel none || status=1
done
exit $status
