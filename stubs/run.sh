#!/usr/bin/env bash
# Stand-in for the shutter cable and camera: runs the given command with a pseudo-terminal at
# /dev/ttyACM0 as the serial port and shutter.c preloaded for that command alone, under
# xvfb-run -a when DISPLAY is unset. Returns the command's exit code.
set -u
here=$(cd "$(dirname "$0")" && pwd)
mkdir -p "$here/build"
gcc -shared -fPIC -O2 -o "$here/build/shutter.so" "$here/shutter.c" -ldl || exit 1
socat pty,raw,echo=0,link=/dev/ttyACM0 pty,raw,echo=0 & socat_pid=$!
for _ in $(seq 50); do [ -e /dev/ttyACM0 ] && break; sleep 0.1; done
display=(); [ -z "${DISPLAY:-}" ] && display=(xvfb-run -a -s "-screen 0 1024x768x24")
"${display[@]}" env LD_PRELOAD="$here/build/shutter.so" "$@"; rc=$?
kill "$socat_pid"; wait "$socat_pid" 2>/dev/null
rm -f /dev/ttyACM0
exit $rc
