#!/usr/bin/env bash
# Builds RobloxCPP when needed and starts it under Mono: ./run.sh [arguments]
# Runs the tests instead: ./run.sh test
# Either way with the stand-ins of stubs/ in place (README.md), under Xvfb when no DISPLAY is set.
set -e
root=$(cd "$(dirname "$0")" && pwd)
stubs=$root/stubs
if [ -z "$DISPLAY" ]; then exec xvfb-run -a -s "-screen 0 1024x768x24" "$0" "$@"; fi

if [ "$1" = test ]; then project=$root/tests; else project=$root/src; fi
dotnet build "$project" -nologo -v q
out=$project/bin/Debug/net48
# Windows names a process after its .exe: a link to Mono named RobloxCPP does the same here, for
# the check in Sub Main that lets only one instance run.
mono=$(readlink -f "$(command -v mono)")
ln -f "$mono" "$out/RobloxCPP" 2>/dev/null || cp "$mono" "$out/RobloxCPP"

export MONO_REGISTRY_PATH=$stubs/registry

if [ "$1" = test ]; then
    dotnet test "$project" --no-build -nologo
else
    cd "$out"
    ./RobloxCPP RobloxCPP.exe "$@"
fi
