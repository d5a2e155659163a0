#!/usr/bin/env bash
# Installs what is missing, builds, starts the stand-ins and runs the tests under Xvfb.
set -e
top=$(cd "$(dirname "${BASH_SOURCE[0]}")/.." && pwd)
bash "$top/scripts/setup.sh"
source "$top/scripts/services.sh"
runner=${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe
home=$(mktemp -d)   # the tests' own registry (saved port settings) under Mono
set +e
HOME=$home LD_PRELOAD="$top/build/modemlines.so" xvfb-run -a -s "-screen 0 1280x1024x24" mono "$runner" \
  "$top/tests/bin/Debug/net48/ObleRa.Tests.dll" -noshadow -xml "$home/results.xml"
status=$?
total=$(grep -o 'total="[0-9]*"' "$home/results.xml" 2>/dev/null | head -1 | grep -o '[0-9]*')
failed=$(grep -o 'failed="[0-9]*"' "$home/results.xml" 2>/dev/null | head -1 | grep -o '[0-9]*')
[ -n "$total" ] && echo "$((total - failed)) passed, $failed failed"
exit $status
