#!/bin/sh
# Builds the launcher and the Windows stand-ins beside it, then starts it under Mono (under Xvfb
# when there is no display). Arguments go to the launcher, e.g. a .mal file to open.
set -e
cd "$(dirname "$0")"
out=src/bin/Debug/net48
dotnet build src/MadAppLauncher.vbproj -nologo -v q
stubs/host.sh "$out"
export MONO_IOMAP=all
if [ -n "$DISPLAY" ]; then x=""; else x="xvfb-run -a"; fi
exec $x mono "$out/MadAppLauncher.exe" "$@"
