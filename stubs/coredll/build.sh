#!/bin/sh
# Builds the coredll stand-in under the three names the program's declarations make Mono look for.
set -e
cd "$(dirname "$0")"
gcc -shared -fPIC -o libcoredll.so coredll.c
ln -sf libcoredll.so libCoreDll.so
ln -sf libcoredll.so libCoreDll.DLL.so
