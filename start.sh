#!/usr/bin/env bash
# Starts the program as the workshop PC runs it: the Firebase stand-in on 127.0.0.1:9000 with the
# seed file, a display, and `mono Downloader.exe [FormName]` in the working folder run/.
set -e
cd "$(dirname "$0")"
dotnet build -c Release Downloader.sln -v q -nologo
mkdir -p run/updates && cd run
cp -n ../src/Resources/ferfurojo.png foto.png
# The workshop PC's receipt logo, read by Form8 as "c:\intro.jpg" (a file of that name here).
cp -n ../src/Resources/intropatinet2.png 'c:\intro.jpg'
# The damage drawings' folders and files: c:/imagen/1, c:/imagen/2, the clean picture and the test text.
mkdir -p c:/imagen/1 c:/imagen/2 && cp -n ../src/Resources/fondo_ojo_orig.png c:/imagen/pruebalimpia.png
[ -e 'C:\UserFiles\TestFiles\test.txt' ] || echo prueba > 'C:\UserFiles\TestFiles\test.txt'
pgrep -f FirebaseServer.exe >/dev/null || { mono ../stubs/FirebaseServer/bin/Release/net48/FirebaseServer.exe ../stubs/FirebaseServer/seed.json 9000 & sleep 1; }
if [ -z "$DISPLAY" ]; then export DISPLAY=:99; pgrep -x Xvfb >/dev/null || { Xvfb :99 -screen 0 1366x768x24 & sleep 1; }; fi
# UPDATE_SERVER=http://127.0.0.1:8000/ and WHATSAPP_API=http://127.0.0.1:8700/v16.0/ point the update
# check and Form20 at this machine: the user settings updateServer and whatsappApi, written into the
# user.config where Mono keeps this program's user settings.
exe=$(cd ../src/bin/Release/net48 && pwd)/Downloader.exe
settings=""
[ -z "$UPDATE_SERVER" ] || settings+="<setting name=\"updateServer\" serializeAs=\"String\"><value>$UPDATE_SERVER</value></setting>"
[ -z "$WHATSAPP_API" ] || settings+="<setting name=\"whatsappApi\" serializeAs=\"String\"><value>$WHATSAPP_API</value></setting>"
if [ -n "$settings" ]; then
  dir=~/.local/share/Downloader/Downloader.exe_Url_$(printf 'file://%s' "$exe" | sha1sum | cut -c1-40)
  mkdir -p "$dir"
  echo "<?xml version=\"1.0\" encoding=\"utf-8\"?><configuration><userSettings><Downloader.My.MySettings>$settings</Downloader.My.MySettings></userSettings></configuration>" > "$dir/user.config"
fi
FIREBASE_URL=http://127.0.0.1:9000/ mono "$exe" "$@"
