#!/usr/bin/env bash
# The test command: installs and builds (scripts/setup.sh), then runs the tests under Xvfb and Mono.
set -euo pipefail
cd "$(dirname "$0")/.."
scripts/setup.sh
export MONO_IOMAP=all LD_PRELOAD=$PWD/stubs/bin/ptyshim.so
xvfb-run -a -s '-screen 0 1280x1024x24' dotnet test tests/A9000M2.Tests.vbproj -nologo
