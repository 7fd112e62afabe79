#!/usr/bin/env bash
# Builds the program and its tests, then runs the tests under Xvfb. The tests start the LS module
# stand-in (stubs/ls_module.py) themselves; stubs/libptyioctl.so lets Mono open its port.
set -euo pipefail
cd "$(dirname "$0")/.."
gcc -shared -fPIC -O2 -o stubs/libptyioctl.so stubs/ptyioctl.c -ldl
dotnet build tests/WELDETIA.Tests.vbproj
packages=$(dotnet nuget locals global-packages --list | sed 's/^global-packages: //')
settings=$(mktemp -d)
XDG_CONFIG_HOME=$settings XDG_DATA_HOME=$settings xvfb-run -a env LD_PRELOAD="$PWD/stubs/libptyioctl.so" \
    mono "$packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe" \
    tests/bin/Debug/net48/WELDETIA.Tests.dll -parallel none -noappdomain
