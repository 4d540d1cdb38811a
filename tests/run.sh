#!/usr/bin/env bash
# Builds the program and its tests, starts the update stub, and runs the tests under Mono and Xvfb.
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build stubs/UpdateServer/UpdateServer.vbproj -nologo -v q
dotnet build tests/SpeekToTuto.Tests.vbproj -nologo -v q
scratch=$(mktemp -d)
cp -r stubs/UpdateServer/www "$scratch/www"
mono stubs/UpdateServer/bin/Debug/net48/UpdateServer.exe 18321 "$scratch/www" &
stub=$!
trap 'kill $stub; rm -rf "$scratch"' EXIT
cd tests/bin/Debug/net48
rm -rf msg start msgERROR.txt
HOME="$scratch" temp="$scratch" MONO_IOMAP=all http_proxy=http://127.0.0.1:18321 UPDATE_FILES="$scratch/www" \
  xvfb-run -a -s "-screen 0 1280x1024x24" mono xunit.console.exe SpeekToTuto.Tests.dll -noappdomain "$@"
