#!/usr/bin/env bash
# Installs what is missing, builds everything, starts the stand-ins the tests need and runs all tests.
set -euo pipefail
cd "$(dirname "$0")"
if ! command -v mono >/dev/null || ! command -v xvfb-run >/dev/null; then
  apt-get update -q && DEBIAN_FRONTEND=noninteractive apt-get install -y -q mono-complete xvfb
fi
export MONO_IOMAP=all
dotnet build JALRATIX.slnx -nologo -v q
. stubs/standins.sh
data="$(mktemp -d)"
standins_start "$data"
export JALRATIX_SPOOL="${JALRATIX_SPOOL:-$data/spool}"
xvfb-run -a -s "-screen 0 1366x768x24" dotnet test JALRATIX.slnx --no-build -nologo --blame-hang-timeout 3m
