#!/usr/bin/env bash
# Starts the program as the workshop PC runs it: the Firebase stand-in on 127.0.0.1:9000 with the
# seed file, a display, and `mono Downloader.exe [FormName]` in the working folder run/.
set -e
cd "$(dirname "$0")"
dotnet build -c Release Downloader.sln -v q -nologo
mkdir -p run/updates && cd run
cp -n ../src/Resources/ferfurojo.png foto.png
pgrep -f FirebaseServer.exe >/dev/null || { mono ../stubs/FirebaseServer/bin/Release/net48/FirebaseServer.exe ../stubs/FirebaseServer/seed.json 9000 & sleep 1; }
if [ -z "$DISPLAY" ]; then export DISPLAY=:99; pgrep -x Xvfb >/dev/null || { Xvfb :99 -screen 0 1366x768x24 & sleep 1; }; fi
FIREBASE_URL=http://127.0.0.1:9000/ mono ../src/bin/Release/net48/Downloader.exe "$@"
