#!/usr/bin/env bash
# Starts the LS module stand-in on /dev/ttyUSB0 (its options, such as --address 33, may follow),
# then the program beside it; the stand-in stops when the program closes.
set -euo pipefail
cd "$(dirname "$0")/.."
gcc -shared -fPIC -O2 -o stubs/libptyioctl.so stubs/ptyioctl.c -ldl
dotnet build src/WELDETIA.vbproj
coproc stub { exec /usr/bin/python3 stubs/ls_module.py --port /dev/ttyUSB0 "$@"; }
trap 'kill $stub_PID' EXIT
read -r ready <&"${stub[0]}"
echo "$ready"
LD_PRELOAD="$PWD/stubs/libptyioctl.so" mono src/bin/Debug/net48/WELDETIA.exe
