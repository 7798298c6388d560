#!/usr/bin/env bash
# Starts the stand-in messages and games servers (stubs/Servers) in the foreground, on loopback.
# VELRIREN_STUB_PORT (default 18180) is the port; VELRIREN_STUB_DATA (default ~/.velriren-stubs)
# keeps users, messages and files between runs; the games offered are the add-ins in build/games.
set -eu
cd "$(dirname "$0")/.."
[ -f build/Servers/Servers.exe ] || dotnet build Velriren.slnx -nologo -v quiet
data=${VELRIREN_STUB_DATA:-$HOME/.velriren-stubs}
mkdir -p "$data"
exec mono build/Servers/Servers.exe "${VELRIREN_STUB_PORT:-18180}" "$data" build/games
