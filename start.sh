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
# UPDATE_SERVER=http://127.0.0.1:8000/ points the update check at a local folder: the user setting
# updateServer, in the user.config where Mono keeps this program's user settings.
exe=$(cd ../src/bin/Release/net48 && pwd)/Downloader.exe
if [ -n "$UPDATE_SERVER" ]; then
  dir=~/.local/share/Downloader/Downloader.exe_Url_$(printf 'file://%s' "$exe" | sha1sum | cut -c1-40)
  mkdir -p "$dir"
  printf '<?xml version="1.0" encoding="utf-8"?>\n<configuration><userSettings><Downloader.My.MySettings><setting name="updateServer" serializeAs="String"><value>%s</value></setting></Downloader.My.MySettings></userSettings></configuration>\n' "$UPDATE_SERVER" > "$dir/user.config"
fi
FIREBASE_URL=http://127.0.0.1:9000/ mono "$exe" "$@"
