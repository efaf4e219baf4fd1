#!/bin/sh
# Builds the program and its tests, builds the Windows stand-ins beside them, and runs the tests
# under Mono (under Xvfb when there is no display).
set -e
cd "$(dirname "$0")/.."
dotnet build tests/MadAppLauncher.Tests.vbproj -nologo -v q
stubs/host.sh tests/bin/Debug/net48
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
export MONO_IOMAP=all XDG_DATA_HOME="$(mktemp -d)" XDG_CONFIG_HOME="$(mktemp -d)"
set -- mono "$runner" tests/bin/Debug/net48/MadAppLauncher.Tests.dll -noshadow "$@"
[ -n "$DISPLAY" ] || set -- xvfb-run -a -s "-screen 0 1280x1024x24" "$@"
exec timeout 900 "$@"
