#!/usr/bin/env bash
# Builds and starts the BRAVATRA-1a Configurator with its stand-ins, on the display in DISPLAY or
# under Xvfb. The device stand-in answers on /dev/ttyUSB0 (BRAVATRA_PORT picks another path).
set -euo pipefail
cd "$(dirname "$0")"
. stubs/setup.sh
dotnet build 005_Builders/src/App.vbproj
cd 005_Builders/src/bin/Debug/net48
run=(env LD_PRELOAD="$stubs/bin/ptymodem.so" mono App.exe)
if [ -n "${DISPLAY:-}" ]; then "${run[@]}"; else xvfb-run -a -s "-screen 0 1024x768x24" "${run[@]}"; fi
