#!/usr/bin/env bash
# Starts the replacement server on 127.0.0.1, waits until it answers, then the client.
set -euo pipefail
cd "$(dirname "$0")"
export MONO_IOMAP=all
client=src/bin/Release/net48/LORSAZO.exe
server=stubs/LORSAZOService/bin/Release/net48/LORSAZOService.exe
[ -f "$client" ] && [ -f "$server" ] || dotnet build LORSAZO.sln -c Release -nologo -v q
url=$(sed -n 's#.*<WCFServiceURL>\(.*\)</WCFServiceURL>.*#\1#p' src/bin/Release/net48/Settings.xml)
port=${url##*:}
mkdir -p .server
(cd .server && exec mono "../$server" --port "$port") &
server_pid=$!
trap 'kill $server_pid 2>/dev/null' EXIT
for i in $(seq 1 120); do
  (exec 3<>"/dev/tcp/127.0.0.1/$port") 2>/dev/null && break
  sleep 0.5
done
cd src/bin/Release/net48
if [ -n "${DISPLAY:-}" ]; then mono LORSAZO.exe; else xvfb-run -a mono LORSAZO.exe; fi
