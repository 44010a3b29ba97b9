#!/bin/bash
# Builds every part and runs all tests (xunit console runner under Mono and Xvfb).
set -e
cd "$(dirname "$0")"
bash build.sh
cd tests/techLoanAssist.Tests/bin/Debug/net48
LANG=C.UTF-8 MONO_IOMAP=all timeout 1800 xvfb-run -a mono xunit.console.exe techLoanAssist.Tests.dll -parallel none -noshadow "$@"
