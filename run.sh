#!/usr/bin/env bash
# ./run.sh test  installs what is missing, builds and runs the tests.
# ./run.sh start the same set-up, then builds and starts the program.
set -euo pipefail
cd "$(dirname "$0")"

# Debian's packages: Mono runs the net48 build; CUPS and gcc serve the spooler stand-in;
# xdpyinfo (x11-utils) tells when Xvfb answers.
missing=()
for package in mono-complete xvfb x11-utils cups libcups2-dev gcc; do
  dpkg -s "$package" >/dev/null 2>&1 || missing+=("$package")
done
if [ ${#missing[@]} -gt 0 ]; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq "${missing[@]}" >/dev/null
fi

# CUPS with the Plotter queue, whose device (stubs/plotter) writes each job into PLOTTER_DIR.
PLOTTER_DIR=${PLOTTER_DIR:-/var/tmp/plotter}
install -m 0755 stubs/plotter /usr/lib/cups/backend/plotter
mkdir -p "$PLOTTER_DIR" && chmod 1777 "$PLOTTER_DIR"
cups_running() { lpstat -r 2>/dev/null | grep -qx "scheduler is running"; }
cups_running || /usr/sbin/cupsd
for _ in $(seq 50); do cups_running && break; sleep 0.2; done
lpstat -v Plotter >/dev/null 2>&1 || lpadmin -p Plotter -E -v "plotter:$PLOTTER_DIR" -m raw

if [ -z "${DISPLAY:-}" ]; then
  Xvfb :99 -screen 0 1024x768x24 >/dev/null 2>&1 &
  export DISPLAY=:99
  for _ in $(seq 50); do xdpyinfo >/dev/null 2>&1 && break; sleep 0.2; done
fi

case "${1:-}" in
  test)
    dotnet build tests
    # A home of its own keeps the tests away from the user's settings (Mono's registry is in ~/.mono).
    home=$(mktemp -d)
    trap 'rm -rf "$home"' EXIT
    HOME=$home dotnet test tests --no-build ;;
  start)
    dotnet build src
    exec mono src/bin/Debug/net48/VcPrintTools.exe ;;
  *)
    echo "usage: $0 test|start" >&2
    exit 2 ;;
esac
