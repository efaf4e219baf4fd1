#!/bin/sh
# Builds the stand-ins for the Windows host into each folder named (the folders of the exe) and
# puts the Explorer stand-in where the launcher looks for it under Mono (/explorer.exe).
set -e
here=$(cd "$(dirname "$0")" && pwd)
for dir in "$@"; do
    mkdir -p "$dir"
    gcc -shared -fPIC -o "$dir/libuser32.so" "$here/user32.c"
    gcc -shared -fPIC -o "$dir/libshell32.so" "$here/shell32.c"
    cp "$dir/libshell32.so" "$dir/libShell32.so"
done
ln -sf "$here/explorer.exe" /explorer.exe
