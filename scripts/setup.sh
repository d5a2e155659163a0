#!/usr/bin/env bash
# Installs what the program, its stand-ins and its tests need (Debian packages, NuGet packages
# through the build), builds the program and its tests and compiles the scoring box's shim.
set -e
top=$(cd "$(dirname "${BASH_SOURCE[0]}")/.." && pwd)
packages="mono-runtime mono-devel libmono-system-windows-forms4.0-cil libmono-sqlite4.0-cil
  xvfb xauth socat sqlite3 mariadb-server mariadb-client gcc libc6-dev"
missing=$(for p in $packages; do dpkg -s "$p" >/dev/null 2>&1 || echo "$p"; done)
if [ -n "$missing" ]; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq $missing >/dev/null
fi
mkdir -p "$top/build"
gcc -shared -fPIC -o "$top/build/modemlines.so" "$top/stubs/scoringbox/modemlines.c" -ldl
dotnet build "$top/tests/ObleRa.Tests.vbproj" -nologo -v q -clp:ErrorsOnly
