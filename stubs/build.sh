#!/usr/bin/env bash
# Builds the program, the ventilator stand-in and the preloaded modem-control library.
set -eu
here=$(cd "$(dirname "$0")" && pwd)
mkdir -p "$here/bin"
gcc -shared -fPIC -O2 -o "$here/bin/modemlines.so" "$here/modemlines.c" -ldl
dotnet build -nologo -v q "$here/../src/SARCommVS.vbproj"
dotnet build -nologo -v q "$here/Ventilator/Ventilator.vbproj"
