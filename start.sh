#!/usr/bin/env bash
# Builds and starts the BRAVATRA-1a Configurator on the display in DISPLAY, or under Xvfb.
set -euo pipefail
cd "$(dirname "$0")"
. stubs/setup.sh
dotnet build 005_Builders/src/App.vbproj
cd 005_Builders/src/bin/Debug/net48
if [ -n "${DISPLAY:-}" ]; then mono App.exe; else xvfb-run -a -s "-screen 0 1024x768x24" mono App.exe; fi
