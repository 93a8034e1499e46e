#!/usr/bin/env bash
# Builds WD400 and the datalogger stand-in, links the stand-in to COM3 in the folder where WD400
# runs (socat), then starts WD400, under Xvfb where there is no display.
set -euo pipefail
root=$(cd "$(dirname "$0")" && pwd)
dotnet build -nologo -v q "$root/src/WD400.vbproj"
dotnet build -nologo -v q "$root/stubs/Datalogger/Datalogger.vbproj"
cd "$root/src/bin/Debug/net48"
socat pty,link=COM3,raw,echo=0 EXEC:"mono $root/stubs/Datalogger/bin/Debug/net48/Datalogger.exe" &
trap 'kill $! 2>/dev/null' EXIT
while [ ! -e COM3 ]; do sleep 0.1; done
export MONO_IOMAP=all
if [ -n "${DISPLAY:-}" ]; then mono WD400.exe; else xvfb-run -a mono WD400.exe; fi
