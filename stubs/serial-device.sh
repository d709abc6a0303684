#!/usr/bin/env bash
# Stand-in for the serial light controller on COM13: a pseudo-terminal linked as COM13 in the
# current directory, which shows what arrives and keeps it in COM13.received. Runs the command
# given with pty_modem.so preloaded, then stops the device.
# Usage: stubs/serial-device.sh command [arguments...]
set -eu
stubs=$(cd "$(dirname "$0")" && pwd)
mkdir -p "$stubs/bin"
gcc -shared -fPIC -o "$stubs/bin/pty_modem.so" "$stubs/pty_modem.c" -ldl
rm -f COM13 COM13.received
socat -u pty,raw,echo=0,link=COM13 STDOUT > >(tee COM13.received) &
device=$!
trap 'kill $device; wait $device || :; rm -f COM13; echo' EXIT
while [ ! -e COM13 ]; do sleep 0.1; done
LD_PRELOAD="$stubs/bin/pty_modem.so" "$@"
