#!/usr/bin/env bash
# Builds the program and starts it under Mono with its stand-ins from stubs/: the image-search
# stand-in on stubs/sample-images as the program's HTTP proxy, and stubs/ on PATH for the
# Windows Explorer stand-in. An SMTP server on port 25 of this machine (Debian's python3-aiosmtpd)
# prints the usage mail, and the SMTPServerName setting points at it. Without a screen (no
# DISPLAY) the program runs in Xvfb.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build stubs/SearchServer/SearchServer.vbproj -c Release -nologo -v q
dotnet build src/imagedownloader.vbproj -c Release -nologo -v q
exe="$PWD/src/bin/Release/net48/imagedownloader.exe"
# Mono takes a user setting's value only from the user's settings file (see src/app.config),
# which it keeps under the SHA-1 of the program's file URL.
hash=$(printf 'file://%s' "$exe" | sha1sum | cut -c1-40)
/usr/bin/python3 - "$HOME/.local/share/imagedownloader/imagedownloader.exe_Url_$hash/user.config" <<'PY'
import os, sys, xml.etree.ElementTree as ET
path = sys.argv[1]
if not os.path.exists(path):
    os.makedirs(os.path.dirname(path), exist_ok=True)
    ET.ElementTree(ET.fromstring('<configuration><userSettings><imagedownloader.My.MySettings/>'
                                 '</userSettings></configuration>')).write(path)
tree = ET.parse(path)
section = tree.find('userSettings/imagedownloader.My.MySettings')
setting = section.find("setting[@name='SMTPServerName']")
if setting is None:
    setting = ET.SubElement(section, 'setting', name='SMTPServerName', serializeAs='String')
    ET.SubElement(setting, 'value')
setting.find('value').text = 'localhost'
tree.write(path)
PY
port=${SEARCH_PORT:-8089}
mono stubs/SearchServer/bin/Release/net48/SearchServer.exe "$port" stubs/sample-images &
/usr/bin/python3 -u -m aiosmtpd -n -l 127.0.0.1:25 &
trap 'kill $(jobs -p) 2>/dev/null' EXIT
run=(env MONO_IOMAP=all http_proxy="http://localhost:$port" PATH="$PWD/stubs:$PATH" mono "$exe")
if [ -n "${DISPLAY:-}" ]; then "${run[@]}"; else xvfb-run -a "${run[@]}"; fi
