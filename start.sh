#!/usr/bin/env bash
# bash start.sh: builds and starts the BRAVATRA-1a Configurator with its stand-ins, on the display in
# DISPLAY or under Xvfb. The device stand-in answers on /dev/ttyUSB0 (BRAVATRA_PORT picks another
# path); BRAVATRA_OFFER=101 makes the update site offer version 101.
# bash start.sh wrapper [ARGUMENTS]: builds Q05BravatraWrapper, puts the device-bridge stand-in
# beside it as bravatra-real.exe and runs it with the arguments given, if any.
set -euo pipefail
cd "$(dirname "$0")"
. stubs/setup.sh
if [ "${1:-}" = wrapper ]; then
  shift
  dotnet build Q05BravatraWrapper/src >&2
  wrapper=Q05BravatraWrapper/src/bin/Debug/net48
  cp stubs/bravatra-real.exe "$wrapper/bravatra-real.exe"
  [ $# -eq 0 ] || exec mono "$wrapper/Q05BravatraWrapper.exe" "$@"
  exit 0
fi
start_standins
dotnet build App/src/App.vbproj
cd App/src/bin/Debug/net48
run=(env LD_PRELOAD="$stubs/bin/ptymodem.so" mono App.exe)
if [ -n "${DISPLAY:-}" ]; then "${run[@]}"; else xvfb-run -a -s "-screen 0 1024x768x24" "${run[@]}"; fi
