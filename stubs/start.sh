#!/bin/sh
# Starts the controller stand-in (ControllerStandIn/) and its serial line, or stops them.
#   stubs/start.sh [stand-in options]   build, start socat + stand-in in the background
#   stubs/start.sh stop                 stop them
# Stand-in options are passed on, e.g. --file regs.txt --refuse 4 -v (see ControllerStandIn/StandIn.vb).
# Environment: STANDIN_LINK  serial port name the program picks (default /dev/ttyUSB9)
#              STANDIN_PORT  Modbus TCP port on 127.0.0.1 (default 502 as root, else 5020)
#              STANDIN_HTTP  cloud server port on 127.0.0.1 (default 5080)
#              CAN_STANDIN_PORT  CAN bus port on 127.0.0.1 for CANAdapter/CAN.vb, which reads the same variable (default 5021)
#              HID_STANDIN_PORT  USB HID device port on 127.0.0.1 for UsbHid/HidDevice.vb, which reads the same variable (default 5090)
#              STANDIN_RUN   directory for the pid file, logs and the stand-in's pty (default /tmp/controller-standin)
# A client program opens the serial port under LD_PRELOAD=<stubs>/ptyfix.so (see ptyfix.c).
set -e
HERE=$(cd "$(dirname "$0")" && pwd)
RUN=${STANDIN_RUN:-/tmp/controller-standin}
LINK=${STANDIN_LINK:-/dev/ttyUSB9}
STANDIN_HTTP=${STANDIN_HTTP:-5080}
if [ -z "$STANDIN_PORT" ]; then
    if [ "$(id -u)" = 0 ]; then STANDIN_PORT=502; else STANDIN_PORT=5020; fi
fi

stop() {
    [ -f "$RUN/pids" ] || return 0
    for pid in $(cat "$RUN/pids"); do
        kill "$pid" 2>/dev/null || true
    done
    rm -f "$RUN/pids"
}

if [ "$1" = stop ]; then
    stop
    echo "stand-in stopped"
    exit 0
fi
stop

command -v socat >/dev/null || apt-get install -y socat
command -v gcc >/dev/null || apt-get install -y gcc
mkdir -p "$RUN"
gcc -shared -fPIC -O2 -o "$HERE/ptyfix.so" "$HERE/ptyfix.c" -ldl
dotnet build "$HERE/ControllerStandIn/ControllerStandIn.vbproj" -v q -nologo >"$RUN/build.log" 2>&1 || { cat "$RUN/build.log"; exit 1; }

rm -f "$RUN/pty"
socat pty,rawer,link="$LINK" pty,rawer,link="$RUN/pty" >"$RUN/socat.log" 2>&1 &
SOCAT=$!
i=0
while [ ! -e "$RUN/pty" ] || [ ! -e "$LINK" ]; do
    i=$((i + 1)); [ $i -lt 50 ] || { echo "socat did not make the pty pair"; cat "$RUN/socat.log"; kill $SOCAT; exit 1; }
    sleep 0.1
done
mono "$HERE/ControllerStandIn/bin/Debug/ControllerStandIn.exe" --serial "$RUN/pty" --tcp "$STANDIN_PORT" --http "$STANDIN_HTTP" --can "${CAN_STANDIN_PORT:-5021}" --hid "${HID_STANDIN_PORT:-5090}" "$@" >"$RUN/standin.log" 2>&1 &
STANDIN=$!
echo "$SOCAT $STANDIN" >"$RUN/pids"
sleep 1
kill -0 $STANDIN 2>/dev/null || { echo "stand-in did not start"; cat "$RUN/standin.log"; kill $SOCAT; rm -f "$RUN/pids"; exit 1; }
echo "serial port to pick: $LINK    Modbus TCP: 127.0.0.1:$STANDIN_PORT    cloud: http://127.0.0.1:$STANDIN_HTTP/    CAN: 127.0.0.1:${CAN_STANDIN_PORT:-5021}    USB HID: 127.0.0.1:${HID_STANDIN_PORT:-5090}"
echo "client env: LD_PRELOAD=$HERE/ptyfix.so MONO_IOMAP=all    log: $RUN/standin.log"
