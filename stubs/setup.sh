# Sourced by test.sh and start.sh: installs from Debian's packages what this machine lacks and
# builds the ptymodem preload. start_standins starts the device stand-in and serves the update site
# for vendor.example from a new folder (BRAVATRA_UPDATE_SITE) on this machine; BRAVATRA_OFFER=101
# offers version 101 there, without it the site offers nothing. They stop when the script ends.
need=()
command -v mono >/dev/null || need+=(mono-complete)
command -v xvfb-run >/dev/null || need+=(xvfb xauth)
command -v xdotool >/dev/null || need+=(xdotool)
command -v python3 >/dev/null || need+=(python3)
command -v cc >/dev/null || need+=(gcc libc6-dev)
sudo=; [ "$(id -u)" = 0 ] || sudo=sudo
if [ ${#need[@]} -gt 0 ]; then
  $sudo apt-get update -q
  DEBIAN_FRONTEND=noninteractive $sudo apt-get install -y -q "${need[@]}"
fi
stubs=$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)
mkdir -p "$stubs/bin"
cc -shared -fPIC -o "$stubs/bin/ptymodem.so" "$stubs/ptymodem.c" -ldl
start_standins() {
  trap 'kill $(jobs -p) 2>/dev/null || true' EXIT
  python3 "$stubs/bravatra_device.py" "${BRAVATRA_PORT:-/dev/ttyUSB0}" &
  for _ in $(seq 50); do [ -e "${BRAVATRA_PORT:-/dev/ttyUSB0}" ] && break; sleep 0.1; done
  grep -q "vendor\.example" /etc/hosts || echo "127.0.0.1 vendor.example" | $sudo tee -a /etc/hosts >/dev/null
  export BRAVATRA_UPDATE_SITE=$(mktemp -d)
  mkdir -p "$BRAVATRA_UPDATE_SITE/programs/BRAVATRA/updates"
  if [ -n "${BRAVATRA_OFFER:-}" ]; then
    printf %s "$BRAVATRA_OFFER" > "$BRAVATRA_UPDATE_SITE/programs/BRAVATRA/updates/version.txt"
    echo "placeholder setup for version $BRAVATRA_OFFER" > "$BRAVATRA_UPDATE_SITE/programs/BRAVATRA/updates/Setup$BRAVATRA_OFFER.exe"
  fi
  python3 -m http.server 80 --bind 127.0.0.1 --directory "$BRAVATRA_UPDATE_SITE" >/dev/null 2>&1 &
  export PATH="$stubs:$PATH"
}
