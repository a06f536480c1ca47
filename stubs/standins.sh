# Sourced by test.sh and start.sh: starts the stand-ins (stubs/) in the background and points the
# program's registry settings at this machine. Its argument is the folder for their data files.
# JALRATIX_LISTEN=127.0.0.N keeps the SQL Server stand-in on that loopback address and sets
# serverIP to it (else serverIP "." reaches it through this machine's name). exe_path gets the
# value the program's own first run writes (checkClientOrServer), so the subscription window holds.
# The SQL Server stand-in also answers TCP port 43279, where the head office (Other Stores) opens
# a store's data at its address.
sqlserver_start() {
  local where="--host-addresses"; [ -n "${JALRATIX_LISTEN:-}" ] && where="--listen $JALRATIX_LISTEN"
  dotnet stubs/SqlServer/bin/Debug/net10.0/SqlServer.dll --db "$1" $where --also-port 43279 \
    --init src/Database/schema.sql --init src/Database/seed.sql > "$1.log" 2>&1 &
  SQLSERVER_PID="$!"
  for _ in $(seq 150); do grep -qi ready "$1.log" 2>/dev/null && break; sleep 0.2; done
}
standins_start() {
  local data="$1"; mkdir -p "$data"
  dotnet stubs/WebServices/bin/Debug/net10.0/WebServices.dll --data "$data/clocksapp.xml" > "$data/webservices.log" 2>&1 &
  WEBSERVICES_PID="$!"
  trap standins_stop EXIT
  sqlserver_start "$data/simplyTouch.db"
  for _ in $(seq 150); do grep -qi listening "$data/webservices.log" 2>/dev/null && break; sleep 0.2; done
  SERVER_IP="${JALRATIX_LISTEN:-.}" csharp -e 'var k = Microsoft.Win32.Registry.LocalMachine.CreateSubKey("Software\\POS Inc."); k.SetValue("serverIP", System.Environment.GetEnvironmentVariable("SERVER_IP")); if (k.GetValue("exe_path") == null) k.SetValue("exe_path", "wilplda.dll"); k.Close();'
}
standins_stop() { kill $WEBSERVICES_PID $SQLSERVER_PID 2>/dev/null || true; }
