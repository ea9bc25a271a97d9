#!/bin/bash
# Builds the native stand-ins into stubs/bin (put it on LD_LIBRARY_PATH): libmsvcr71.so and libwininet.so.
set -euo pipefail
cd "$(dirname "$0")"
mkdir -p bin
gcc -shared -fPIC -O2 -Wall -o bin/libmsvcr71.so msvcr71.c
gcc -shared -fPIC -O2 -Wall -o bin/libwininet.so wininet.c -lcurl
