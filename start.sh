#!/usr/bin/env bash
# Starts Velriren the way a user does here: builds it if needed, starts the stand-in servers
# (stubs/servers.sh) unless they already answer, and runs the program under Mono. The program
# reaches the servers through http_proxy; MONO_IOMAP=all lets its backslash paths stand; the winmm
# stand-in is found on LD_LIBRARY_PATH. Where there is no display it runs under Xvfb, with the tray
# host trayer (where installed) for the tray icon.
set -eu
cd "$(dirname "$0")"
[ -f build/Velriren/Velriren.exe ] || dotnet build Velriren.slnx -nologo -v quiet
port=${VELRIREN_STUB_PORT:-18180}
answers() { (exec 3<>"/dev/tcp/127.0.0.1/$port") 2>/dev/null; }
if ! answers; then
  bash stubs/servers.sh > "${TMPDIR:-/tmp}/velriren-servers.log" 2>&1 &
  for i in $(seq 50); do answers && break; sleep 0.2; done
fi
export http_proxy="http://127.0.0.1:$port/" MONO_IOMAP=all
export LD_LIBRARY_PATH="$PWD/build/native${LD_LIBRARY_PATH:+:$LD_LIBRARY_PATH}"
cd build/Velriren
if [ -z "${DISPLAY:-}" ]; then
  exec xvfb-run -a -s "-screen 0 1280x900x24" sh -c '(command -v trayer >/dev/null && trayer --edge top --align right --widthtype pixel --width 120 &); exec mono Velriren.exe'
fi
exec mono Velriren.exe
