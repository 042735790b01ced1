#!/usr/bin/env bash
# Starts the installer under Mono together with the map server stand-in (in Xvfb where there is no display).
set -eu
cd "$(dirname "$0")"
dotnet build deelrorexomsimapinstall/src/deelrorexomsimapinstall.vbproj > /dev/null
python3 stubs/mapserver/mapserver.py > /dev/null 2>&1 &
server=$!
trap 'kill $server' EXIT
for i in $(seq 50); do (echo > /dev/tcp/127.0.0.1/8089) 2>/dev/null && break; sleep 0.1; done
xvfb=()
[ -n "${DISPLAY:-}" ] || xvfb=(xvfb-run -a -s "-screen 0 1024x768x24")
MONO_IOMAP=all "${xvfb[@]}" mono deelrorexomsimapinstall/src/bin/Debug/net48/deelrorexomsimapinstall.exe
