#!/usr/bin/env bash
# The start command: installs and builds (scripts/setup.sh), then starts the mixer's stand-in
# (stubs/A9000Sim) on one end of a pty pair whose other end is COM1 in the run folder, and the
# program in that folder (it opens "COMn" there), under Xvfb where there is no display.
# The run folder is ./run, or $A9000M2_RUN; it keeps the stand-in's image and log (sim.log).
set -euo pipefail
cd "$(dirname "$0")/.."
top=$PWD
scripts/setup.sh
run=${A9000M2_RUN:-$top/run}
mkdir -p "$run"
trap 'kill $(jobs -p) 2>/dev/null || true' EXIT
socat pty,raw,echo=0,link="$run/COM1" pty,raw,echo=0,link="$run/A9000DEV" &
for i in $(seq 100); do [ -e "$run/A9000DEV" ] && break; sleep 0.1; done
export MONO_IOMAP=all LD_PRELOAD=$top/stubs/bin/ptyshim.so
mono stubs/A9000Sim/bin/Debug/net48/A9000Sim.exe "$run/A9000DEV" --image "$run/image.bin" 2> "$run/sim.log" &
cd "$run"
app=(mono "$top/src/bin/Debug/net48/A9000M2.exe")
if [ -n "${DISPLAY:-}" ]; then "${app[@]}"; else xvfb-run -a -s '-screen 0 1280x1024x24 -noreset' "${app[@]}"; fi
