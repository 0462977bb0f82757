#!/usr/bin/env bash
# Builds the program, its stand-ins and the tests, then runs the tests under Mono in an Xvfb
# display, with HOME in a fresh folder so that My.Settings, the download folder and
# sessions.txt start empty.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build tests/Tests.vbproj -c Release -nologo -v q
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
home=$(mktemp -d)
trap 'rm -rf "$home"' EXIT
HOME="$home" MONO_IOMAP=all PATH="$PWD/stubs:$PATH" \
  xvfb-run -a mono "$runner" tests/bin/Release/net48/Tests.dll -parallel none
