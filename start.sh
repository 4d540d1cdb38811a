#!/usr/bin/env bash
# Starts SpeekToTuto here: builds it and the update stub, serves stubs/UpdateServer/www, then runs the
# program under Mono (inside Xvfb when there is no display).
set -euo pipefail
cd "$(dirname "$0")"
dotnet build stubs/UpdateServer/UpdateServer.vbproj -nologo -v q
dotnet build src/SpeekToTuto.vbproj -nologo -v q
mono stubs/UpdateServer/bin/Debug/net48/UpdateServer.exe 18320 stubs/UpdateServer/www &
trap 'kill $!' EXIT
screen=()
[ -n "${DISPLAY:-}" ] || screen=(xvfb-run -a -s "-screen 0 1280x1024x24")
temp=${temp:-/tmp} MONO_IOMAP=all http_proxy=http://127.0.0.1:18320 "${screen[@]}" mono src/bin/Debug/net48/SpeekToTuto.exe
