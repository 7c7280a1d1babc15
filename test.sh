#!/usr/bin/env bash
# Builds every part and runs all tests under Mono and Xvfb, with the stand-ins running.
set -euo pipefail
cd "$(dirname "$0")"
. stubs/setup.sh
start_standins
xvfb-run -a -s "-screen 0 1024x768x24" env LD_PRELOAD="$stubs/bin/ptymodem.so" dotnet test -m:1 BRAVATRA.slnx
