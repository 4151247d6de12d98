#!/usr/bin/env bash
# Installs what a fresh Debian machine lacks (Mono with Windows Forms, Drawing and CJK encodings and
# what the test runner needs, Xvfb, socat and gcc for the mixer's stand-in), then builds the program, the stand-in and the pty helper.
set -euo pipefail
cd "$(dirname "$0")/.."
pkgs="mono-devel libmono-system-windows-forms4.0-cil libmono-i18n-cjk4.0-cil libmono-system-xml-linq4.0-cil
 libgdiplus xvfb xauth socat gcc libc6-dev"
missing=$(for p in $pkgs; do dpkg -s "$p" >/dev/null 2>&1 || echo "$p"; done)
if [ -n "$missing" ]; then
  sudo=""; [ "$(id -u)" = 0 ] || sudo=sudo
  $sudo apt-get update -qq
  DEBIAN_FRONTEND=noninteractive $sudo apt-get install -y -qq $missing >/dev/null
fi
dotnet build src/A9000M2.vbproj -nologo -v q
dotnet build stubs/A9000Sim/A9000Sim.vbproj -nologo -v q
mkdir -p stubs/bin && gcc -shared -fPIC -o stubs/bin/ptyshim.so stubs/ptyshim.c -ldl
