#!/usr/bin/env bash
# Builds every part and runs all tests under Mono, against the stand-in servers (stubs/Servers),
# started here on their own port with a fresh data folder. The program's tests run as the
# program runs (see start.sh): http_proxy, MONO_IOMAP=all, the winmm stand-in on LD_LIBRARY_PATH,
# and a fresh home folder for its configuration. Needs a display: run it under xvfb-run -a where
# there is none.
set -eu
cd "$(dirname "$0")"
dotnet build Velriren.slnx -nologo -v quiet
runner=$(ls -d ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net472)/xunit.console.exe
scratch=$(mktemp -d)
port=${VELRIREN_TEST_PORT:-18190}
mkdir -p "$scratch/data" "$scratch/home"
mono build/Servers/Servers.exe "$port" "$scratch/data" build/games > "$scratch/servers.log" 2>&1 &
server=$!
trap 'kill $server; rm -rf "$scratch"' EXIT
export http_proxy="http://127.0.0.1:$port/" MONO_IOMAP=all HOME="$scratch/home"
export LD_LIBRARY_PATH="$PWD/build/native${LD_LIBRARY_PATH:+:$LD_LIBRARY_PATH}"
status=0
for tests in build/*.Tests/*.Tests.dll; do
  mono "$runner" "$tests" -parallel none -noappdomain || status=1
done
exit $status
