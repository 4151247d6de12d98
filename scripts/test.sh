#!/usr/bin/env bash
# The test command: installs and builds (scripts/setup.sh), then runs the tests under Xvfb and Mono.
set -euo pipefail
cd "$(dirname "$0")/.."
scripts/setup.sh
export MONO_IOMAP=all LD_PRELOAD=$PWD/stubs/bin/ptyshim.so
# -noreset: Xvfb drops new clients while it resets after its last one has gone. Each test is named
# as it ends, and a run that stops answering is ended after 40 minutes.
timeout -k 30s 40m xvfb-run -a -s '-screen 0 1280x1024x24 -noreset' dotnet test tests/A9000M2.Tests.vbproj -nologo --logger 'console;verbosity=normal'
