#!/usr/bin/env bash
# Starts the program with the bus-module stand-in (stubs/) on a socat pty pair: modules at bus
# addresses 1 (four SPDs), 2 (four SPDs, the third not healthy) and 3 (two of three SPDs
# programmed). Type m and Enter here to switch the stand-in's master mode on or off.
set -euo pipefail
cd "$(dirname "$0")"
gcc -shared -fPIC -O2 -o stubs/ptyserial.so stubs/ptyserial.c -ldl
dotnet build -c Release -v q src/BriveVia.vbproj
dotnet build -c Release -v q stubs/BusModules/BusModules.vbproj
folder=$(mktemp -d)
socat pty,raw,echo=0,link="$folder/console" pty,raw,echo=0,link="$folder/modules" &
trap 'kill $(jobs -p) 2>/dev/null' EXIT
while [ ! -e "$folder/modules" ]; do sleep 0.1; done
export LD_PRELOAD="$PWD/stubs/ptyserial.so"
mono src/bin/Release/net48/BriveVia.exe &
echo "In the program, type the COM port $folder/console and press Start (Starten)."
mono stubs/BusModules/bin/Release/net48/BusModules.exe "$folder/modules" 1:PPPP 2:PPpP 3:PPU
