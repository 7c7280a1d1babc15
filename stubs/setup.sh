# Sourced by test.sh and start.sh: installs from Debian's packages what this machine lacks, builds
# the ptymodem preload and starts the device stand-in; stand-ins stop when the script ends.
need=()
command -v mono >/dev/null || need+=(mono-complete)
command -v xvfb-run >/dev/null || need+=(xvfb xauth)
command -v xdotool >/dev/null || need+=(xdotool)
command -v python3 >/dev/null || need+=(python3)
command -v cc >/dev/null || need+=(gcc libc6-dev)
if [ ${#need[@]} -gt 0 ]; then
  sudo=; [ "$(id -u)" = 0 ] || sudo=sudo
  $sudo apt-get update -q
  DEBIAN_FRONTEND=noninteractive $sudo apt-get install -y -q "${need[@]}"
fi
stubs=$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)
mkdir -p "$stubs/bin"
cc -shared -fPIC -o "$stubs/bin/ptymodem.so" "$stubs/ptymodem.c" -ldl
trap 'kill $(jobs -p) 2>/dev/null || true' EXIT
python3 "$stubs/bravatra_device.py" "${BRAVATRA_PORT:-/dev/ttyUSB0}" &
for _ in $(seq 50); do [ -e "${BRAVATRA_PORT:-/dev/ttyUSB0}" ] && break; sleep 0.1; done
