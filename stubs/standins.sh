# Sourced by test.sh and start.sh: starts the stand-ins (stubs/) in the background and points the
# program's registry settings at this machine. DATA is the folder for their data files.
standins_start() {
  local data="$1"; mkdir -p "$data"
  dotnet stubs/SqlServer/bin/Debug/net10.0/SqlServer.dll --db "$data/simplyTouch.db" --host-addresses \
    --init src/Database/schema.sql --init src/Database/seed.sql > "$data/sqlserver.log" 2>&1 &
  STANDIN_PIDS="$!"
  dotnet stubs/WebServices/bin/Debug/net10.0/WebServices.dll --data "$data/clocksapp.xml" > "$data/webservices.log" 2>&1 &
  STANDIN_PIDS="$STANDIN_PIDS $!"
  trap standins_stop EXIT
  for log in sqlserver webservices; do
    for _ in $(seq 150); do grep -qiE "ready|listening" "$data/$log.log" 2>/dev/null && break; sleep 0.2; done
  done
  csharp -e 'var k = Microsoft.Win32.Registry.LocalMachine.CreateSubKey("Software\\POS Inc."); if (k.GetValue("serverIP") == null) k.SetValue("serverIP", "."); k.Close();'
}
standins_stop() { kill $STANDIN_PIDS 2>/dev/null || true; }
