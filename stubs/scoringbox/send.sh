#!/usr/bin/env bash
# Stand-in for the scoring box's sender: writes each code it is given, as arguments or one a line
# on standard input, to the box's end of the virtual cable (BOX, default /tmp/obleRa-box), as the
# box sends them: "J<judge>,<target>" from a judge's button, "A,<power>" / "R,<power>" from the
# blue / red chest protector.
#   bash stubs/scoringbox/send.sh J1,2 J2,2        echo A,40 | bash stubs/scoringbox/send.sh
box=${BOX:-/tmp/obleRa-box}
send() { printf '%s' "$1" > "$box" && sleep 0.3; }
if [ $# -gt 0 ]; then
  for code in "$@"; do send "$code"; done
else
  while read -r code; do [ -n "$code" ] && send "$code"; done
fi
