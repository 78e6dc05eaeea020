#!/usr/bin/env bash
# Builds every part into bin/: the native SendInput stand-in (stubs/user32), then all projects of mcb6.sln.
set -euo pipefail
cd "$(dirname "$0")"
mkdir -p bin
gcc -shared -fPIC -O2 -o bin/libuser32.so stubs/user32/user32.c -lX11 -lXtst
dotnet build mcb6.sln -nologo -v q -clp:ErrorsOnly "$@"
