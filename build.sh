#!/bin/bash
# Builds every part: the .NET projects, and the native stand-in of stubs/win32 beside the program.
set -e
cd "$(dirname "$0")"
dotnet build techLoanAssist.slnx
for out in techLoanAssist/src/bin/Debug/net48 tests/techLoanAssist.Tests/bin/Debug/net48; do
    gcc -shared -fPIC -O2 -o "$out/libtechwin32.so" stubs/win32/win32.c -lXss -lX11
done
