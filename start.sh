#!/usr/bin/env bash
# Builds the program and starts it under Mono with its stand-ins from stubs/: the image-search
# stand-in on stubs/sample-images as the program's HTTP proxy, and stubs/ on PATH for the
# Windows Explorer stand-in. Without a screen (no DISPLAY) it runs in Xvfb.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build stubs/SearchServer/SearchServer.vbproj -c Release -nologo -v q
dotnet build src/imagedownloader.vbproj -c Release -nologo -v q
port=${SEARCH_PORT:-8089}
mono stubs/SearchServer/bin/Release/net48/SearchServer.exe "$port" stubs/sample-images &
trap 'kill $(jobs -p) 2>/dev/null' EXIT
run=(env MONO_IOMAP=all http_proxy="http://localhost:$port" PATH="$PWD/stubs:$PATH"
  mono src/bin/Release/net48/imagedownloader.exe)
if [ -n "${DISPLAY:-}" ]; then "${run[@]}"; else xvfb-run -a "${run[@]}"; fi
