#!/bin/bash
# Stand-in for the timer device's serial port, not part of the program. Runs a command (as root)
# in a private mount namespace whose /dev holds only the basics and a socat pty pair:
# /dev/ttyUSB0, the one port the program lists and picks, and /dev/timer-device, the end where
# the stand-in device (stubs/TimerDevice) listens. Mono 6.8 cannot open a pty as a serial port,
# so the command runs with ptyioctl.so preloaded, built here from ptyioctl.c by the machine's cc.
# Usage: stubs/timer-port.sh COMMAND [ARGS...]
set -e
if [ -z "$TIMER_PORT_LIB" ]; then
    lib_dir=$(mktemp -d)
    export TIMER_PORT_LIB=$lib_dir/ptyioctl.so
    cc -shared -fPIC -o "$TIMER_PORT_LIB" "$(dirname "$0")/ptyioctl.c" -ldl
    status=0
    unshare -m --propagation private "$0" "$@" || status=$?
    rm -rf "$lib_dir"
    exit $status
fi
mount -t tmpfs -o mode=755 tmpfs /dev
mknod -m 666 /dev/null c 1 3
mknod -m 666 /dev/zero c 1 5
mknod -m 666 /dev/random c 1 8
mknod -m 666 /dev/urandom c 1 9
mknod -m 666 /dev/tty c 5 0
mkdir /dev/pts
mount -t devpts -o newinstance,ptmxmode=0666 devpts /dev/pts
ln -s pts/ptmx /dev/ptmx
socat pty,raw,echo=0,link=/dev/ttyUSB0 pty,raw,echo=0,link=/dev/timer-device &
socat_pid=$!
while [ ! -e /dev/ttyUSB0 ] || [ ! -e /dev/timer-device ]; do sleep 0.1; done
status=0
LD_PRELOAD=$TIMER_PORT_LIB "$@" || status=$?
kill $socat_pid
exit $status
