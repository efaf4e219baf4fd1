#!/bin/sh
# Builds the launcher and the Windows stand-ins beside it, then starts it under Mono (under Xvfb
# when there is no display). Arguments go to the launcher, e.g. a .mal file to open.
set -e
cd "$(dirname "$0")"
out=src/bin/Debug/net48
dotnet build src/MadAppLauncher.vbproj -nologo -v q
stubs/host.sh "$out"
export MONO_IOMAP=all
set -- mono "$out/MadAppLauncher.exe" "$@"
[ -n "$DISPLAY" ] || set -- xvfb-run -a -s "-screen 0 1280x1024x24" "$@"
exec "$@"
