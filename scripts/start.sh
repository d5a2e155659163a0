#!/usr/bin/env bash
# Starts the program on the display in DISPLAY with its stand-ins: the Jet database is
# run/solrafen/bd.mdb (made from src/bd.sql where it is missing), the scoring box is the virtual
# cable of stubs/scoringbox (send codes with stubs/scoringbox/send.sh), and network mode reports
# to MariaDB on 127.0.0.1.
set -e
top=$(cd "$(dirname "${BASH_SOURCE[0]}")/.." && pwd)
bash "$top/scripts/setup.sh"
source "$top/scripts/services.sh"
mkdir -p "$top/run/solrafen"
[ -f "$top/run/solrafen/bd.mdb" ] || sqlite3 "$top/run/solrafen/bd.mdb" < "$top/src/bd.sql"
cd "$top/run"
LD_PRELOAD="$top/build/modemlines.so" mono "$top/src/bin/Debug/net48/ObleRa.exe"
