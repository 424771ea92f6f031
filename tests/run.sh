#!/bin/sh
# Builds the program and its tests, then runs the tests under Mono, in a virtual display when
# there is none.
set -e
cd "$(dirname "$0")"
dotnet build Tests.vbproj -nologo -v q
RUNNER="$(dotnet nuget locals global-packages -l | sed "s/^global-packages: //")xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
export MONO_IOMAP=all
# The tests run in a home of their own, so that the settings, the registry and the application
# folder they write are theirs alone.
RUNNER_HOME=$(mktemp -d)
export HOME="$RUNNER_HOME"
unset XDG_CONFIG_HOME XDG_DATA_HOME
if [ -z "${DISPLAY:-}" ]; then
    exec xvfb-run -a -s "-screen 0 1280x1024x24" mono "$RUNNER" bin/Debug/net48/Tests.dll -noshadow
fi
exec mono "$RUNNER" bin/Debug/net48/Tests.dll -noshadow
