#!/usr/bin/env bash
# Stand-in for the scoring box (the judges' buttons and electronic chest protectors): a virtual
# serial cable made with socat. The program's end is PORT (default /dev/ttyUSB0, a name that Mono's
# SerialPort.GetPortNames lists); the box's end is BOX (default /tmp/obleRa-box), where send.sh
# writes the codes. Runs until it is killed. Never /dev/ttyS0: it belongs to the machine.
#   bash stubs/scoringbox/box.sh [PORT] [BOX]
port=${1:-/dev/ttyUSB0}
box=${2:-/tmp/obleRa-box}
rm -f "$port" "$box"
exec socat pty,raw,echo=0,link="$port" pty,raw,echo=0,link="$box"
