#!/bin/sh
# Builds the launcher and the Windows stand-ins beside it, serves the stand-in update site
# (stubs/updates) on 127.0.0.1:48231, points the launcher's version files at it (its exe config),
# then starts the launcher under Mono (under Xvfb when there is no display). Arguments go to the
# launcher, e.g. a .mal file to open.
set -e
cd "$(dirname "$0")"
out=src/bin/Debug/net48
dotnet build src/MadAppLauncher.vbproj -nologo -v q
stubs/host.sh "$out"
cp stubs/MadAppLauncher.exe.config "$out/"
python3 -m http.server 48231 --bind 127.0.0.1 --directory stubs/updates > /dev/null 2>&1 &
server=$!
trap 'kill $server' EXIT
export MONO_IOMAP=all
set -- mono "$out/MadAppLauncher.exe" "$@"
[ -n "$DISPLAY" ] || set -- xvfb-run -a -s "-screen 0 1280x1024x24" "$@"
"$@"
