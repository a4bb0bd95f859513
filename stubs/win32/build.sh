#!/bin/sh
# Builds the kernel32/user32 stand-ins (see kernel32.c, user32.c) into stubs/win32/bin/.
# Needs gcc and libx11-dev. Rebuilds a library only when its source is newer.
set -e
cd "$(dirname "$0")"
mkdir -p bin
build() {
    if [ ! -f "bin/lib$1.so" ] || [ "$1.c" -nt "bin/lib$1.so" ]; then
        gcc -std=gnu99 -O2 -Wall -shared -fPIC -o "bin/lib$1.so" "$1.c" $2
    fi
}
build kernel32
build user32 "-lX11 -lpthread"
