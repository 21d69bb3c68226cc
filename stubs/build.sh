#!/usr/bin/env bash
# Builds the program, the ventilator stand-in and the preloaded modem-control library.
set -eu
here=$(cd "$(dirname "$0")" && pwd)
# Mono's file dialog falls back to ~/Desktop when the folder it last used is gone, and then cannot
# save a new file unless that folder exists.
mkdir -p "$HOME/Desktop"
mkdir -p "$here/bin"
gcc -shared -fPIC -O2 -o "$here/bin/modemlines.so" "$here/modemlines.c" -ldl
dotnet build -nologo -v q "$here/../src/SARCommVS.vbproj"
dotnet build -nologo -v q "$here/Ventilator/Ventilator.vbproj"
