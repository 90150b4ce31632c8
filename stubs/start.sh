#!/bin/bash
# Starts the program against the adapter stand-in: builds the pty shim and the program, serves
# the scenario (default: stubs/bike.json) on /dev/ttyUSB-elm, and stops the stand-in on exit.
# Choose "/dev/ttyUSB-elm" in the window's port list to connect. Its log: /tmp/elm327.log.
set -euo pipefail
cd "$(dirname "$0")/.."
gcc -shared -fPIC -o stubs/ptyshim.so stubs/ptyshim.c -ldl
dotnet build TalneDex.sln -v q -nologo
python3 stubs/elm327.py "${1:-stubs/bike.json}" --link /dev/ttyUSB-elm --log /tmp/elm327.log &
ELM=$!
trap 'kill $ELM' EXIT
sleep 1
MONO_IOMAP=all LD_PRELOAD=$PWD/stubs/ptyshim.so mono src/bin/Debug/net48/TalneDex.exe
