#!/bin/bash
# Starts Quick Planning: the web and printer stand-ins from stubs/, an X display when there is none,
# then the program from its own folder (it writes its files there by relative name).
cd "$(dirname "$0")"
bash stubs/web-start.sh
bash stubs/printer-start.sh
if [ -z "$DISPLAY" ]; then
    Xvfb :1 -screen 0 1280x1024x24 >/dev/null 2>&1 &
    export DISPLAY=:1
    sleep 1
fi
[ -f src/bin/Release/net48/PritaDex.exe ] || dotnet build -c Release src/PritaDex.vbproj
cd src/bin/Release/net48 && MONO_IOMAP=all exec mono PritaDex.exe
