#!/usr/bin/env bash
# Builds the program and starts it under Mono. Without a screen (no DISPLAY) it runs in Xvfb.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build src/imagedownloader.vbproj -c Release -nologo -v q
run=(env MONO_IOMAP=all mono src/bin/Release/net48/imagedownloader.exe)
if [ -n "${DISPLAY:-}" ]; then "${run[@]}"; else xvfb-run -a "${run[@]}"; fi
