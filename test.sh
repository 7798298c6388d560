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
  # Under Mono, WinForms objects finalized after the run, when its X11 driver is gone, can fail or
  # hang the runner's exit; so each run is judged from the report xunit writes when its tests end.
  report="$scratch/$(basename "$tests").xml"
  timeout -s KILL 900 mono "$runner" "$tests" -parallel none -noappdomain -xml "$report" &
  run=$!
  while kill -0 $run 2>/dev/null && [ ! -s "$report" ]; do sleep 1; done
  for i in 1 2 3 4 5; do kill -0 $run 2>/dev/null && sleep 1; done
  kill -9 $run 2>/dev/null || true
  wait $run 2>/dev/null || true
  grep -q '<assembly ' "$report" 2>/dev/null && ! grep -qE ' (failed|errors)="[1-9]' "$report" || status=1
done
exit $status
