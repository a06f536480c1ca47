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
# One X server for all classes; it picks a free display itself (-displayfd), so no two runs race
# for one display as xvfb-run -a can.
Xvfb -displayfd 3 -noreset -screen 0 1366x768x24 -nolisten tcp 3>"$data/display" > "$data/xvfb.log" 2>&1 &
XVFB_PID="$!"
trap 'standins_stop; kill $XVFB_PID 2>/dev/null || true' EXIT
for _ in $(seq 100); do [ -s "$data/display" ] && break; sleep 0.1; done
export DISPLAY=":$(head -1 "$data/display")"
# Each test class runs in a process of its own, on a new database, so that no form, dialog or row
# of one reaches another.
passed=0; failed=0
for file in $(grep -l "<Fact" tests/*.vb); do
  class=$(basename "$file" .vb)
  kill "$SQLSERVER_PID"; wait "$SQLSERVER_PID" 2>/dev/null || true
  sqlserver_start "$data/$class.db"
  if dotnet test tests/JALRATIX.Tests.vbproj --no-build -nologo \
       --blame-hang-timeout 3m --filter "FullyQualifiedName~JALRATIX.Tests.$class." | tee "$data/$class.log"; then :; fi
  p=$(grep -oP 'Passed:\s+\K\d+' "$data/$class.log" | tail -1); f=$(grep -oP 'Failed:\s+\K\d+' "$data/$class.log" | tail -1)
  passed=$((passed + ${p:-0})); failed=$((failed + ${f:-0}))
  grep -qE "Passed!|Failed!" "$data/$class.log" || failed=$((failed + 1))
done
echo "$passed passed, $failed failed"
[ "$failed" = 0 ]
