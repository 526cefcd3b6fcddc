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
dotnet build "$stubs/UpdateServer" -nologo -v q
out=$project/bin/Debug/net48
# Windows names a process after its .exe: a link to Mono named RobloxCPP does the same here, for
# the check in Sub Main that lets only one instance run.
mono=$(readlink -f "$(command -v mono)")
ln -f "$mono" "$out/RobloxCPP" 2>/dev/null || cp "$mono" "$out/RobloxCPP"

# The product's servers: aria2c reaches the update-server stand-in as its proxy. The tests change
# what it serves, so they get a copy (UPDATE_SERVER_WWW).
www=$stubs/UpdateServer/www
mkdir -p "$stubs/bin/aria2"
if [ "$1" = test ]; then rm -rf "$stubs/bin/www"; cp -r "$www" "$stubs/bin/www"; www=$stubs/bin/www; fi
export UPDATE_SERVER_WWW=$www
port=${UPDATE_SERVER_PORT:-18443}
mono "$stubs/UpdateServer/bin/Debug/net48/UpdateServer.exe" "$port" "$www" &
server=$!
trap 'kill $server 2>/dev/null' EXIT
printf 'all-proxy=http://127.0.0.1:%s\ncheck-certificate=false\n' "$port" > "$stubs/bin/aria2/aria2.conf"
export XDG_CONFIG_HOME=$stubs/bin
until (exec 3<>"/dev/tcp/127.0.0.1/$port") 2>/dev/null; do kill -0 $server; sleep 0.2; done

# wininet.dll, the updater and script.bat.
gcc -shared -fPIC -o "$stubs/bin/libwininet.so" "$stubs/wininet.c"
export LD_LIBRARY_PATH=$stubs/bin${LD_LIBRARY_PATH:+:$LD_LIBRARY_PATH}
export PATH=$stubs/updater:$PATH
export MONO_REGISTRY_PATH=$stubs/registry

if [ "$1" = test ]; then
    dotnet test "$project" --no-build -nologo "${@:2}"
else
    cd "$out"
    ./RobloxCPP "$out/RobloxCPP.exe" "$@"
fi
