#!/usr/bin/env bash
# Starts the stand-ins and the program on this machine (on Xvfb 1366x768 where there is no display).
set -euo pipefail
cd "$(dirname "$0")"
if ! command -v mono >/dev/null || ! command -v xvfb-run >/dev/null; then
  apt-get update -q && DEBIAN_FRONTEND=noninteractive apt-get install -y -q mono-complete xvfb
fi
export MONO_IOMAP=all
dotnet build JALRATIX.slnx -nologo -v q
. stubs/standins.sh
standins_start "${JALRATIX_DATA:-$HOME/.jalratix}"
cd src/bin/Debug/net48
if [ -n "${DISPLAY:-}" ]; then
  mono JALRATIX.exe
else
  xvfb-run -a -s "-screen 0 1366x768x24" mono JALRATIX.exe
fi
