#!/usr/bin/env bash
# The virtual cable with the device stand-in at its far end (not part of the programs).
# Makes a socat pty pair whose PC end is the link COM<port> in <folder> (the program's working
# folder: Mono opens the PortName COM<port> as that file), starts the stand-in on the other end
# and prints its log (one line per frame) until Ctrl-C or SIGTERM, which end both.
# Builds the LD_PRELOAD shim (stubs/bin/libptyshim.so) and the stand-in when they are out of date.
# The program itself must run with LD_PRELOAD=<repo>/stubs/bin/libptyshim.so.
# Usage: bash stubs/cable.sh <folder> [port, default 1] [dmx|obtavex, default dmx]
set -eu
stubs="$(cd "$(dirname "$0")" && pwd)"
folder="$(cd "${1:?usage: cable.sh <folder> [port] [dmx|obtavex]}" && pwd)"
port="${2:-1}"
mode="${3:-dmx}"
shim="$stubs/bin/libptyshim.so"
standin="$stubs/device/bin/Debug/net48/DeviceStandIn.exe"

if [ ! "$shim" -nt "$stubs/ptyshim.c" ]; then
  mkdir -p "$stubs/bin"
  gcc -shared -fPIC -O2 -o "$shim" "$stubs/ptyshim.c" -ldl
fi
if ! out=$(dotnet build "$stubs/device/DeviceStandIn.vbproj" -nologo -v q 2>&1); then
  echo "$out" >&2
  exit 1
fi

pc="$folder/COM$port"
device="$folder/COM$port-device"
socat pty,rawer,link="$pc" pty,rawer,link="$device" &
socat_pid=$!
standin_pid=""
trap 'kill $standin_pid $socat_pid 2>/dev/null || true' EXIT
trap 'exit 0' INT TERM
for _ in $(seq 50); do
  [ -e "$pc" ] && [ -e "$device" ] && break
  sleep 0.1
done
echo "cable: $pc <-> $device; program: LD_PRELOAD=$shim MONO_IOMAP=all mono <exe> in $folder" >&2
mono "$standin" "$device" "$mode" &
standin_pid=$!
wait $standin_pid
