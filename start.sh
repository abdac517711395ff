#!/bin/sh
# Builds SLLOT7 and starts it under Mono, on Xvfb when no display is set, with the management server
# stand-in (stubs/Tds) on this machine.
set -e
cd "$(dirname "$0")"
dotnet build src -v q -nologo -clp:ErrorsOnly
if [ -z "$DISPLAY" ]; then
    Xvfb :99 -screen 0 1280x1024x24 >/dev/null 2>&1 &
    export DISPLAY=:99
    sleep 1
fi
stubs/Tds/start.sh
export SLLOT_SERVER=127.0.0.1,14330
exec src/bin/Debug/net48/SLLOT7 src/bin/Debug/net48/SLLOT7.exe
