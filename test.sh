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
status=0
HOME="$home" MONO_IOMAP=all PATH="$PWD/stubs:$PATH" \
  xvfb-run -a mono "$runner" tests/bin/Release/net48/Tests.dll -parallel none | tee "$home/tests.log" || status=$?
# xunit's summary as the plain closing line "N passed, N failed, N skipped".
sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3 \4/p' "$home/tests.log" |
  while read -r total errors failed skipped; do
    echo "$((total - errors - failed - skipped)) passed, $((errors + failed)) failed, $skipped skipped"
  done
exit $status
