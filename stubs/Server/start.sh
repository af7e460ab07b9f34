#!/usr/bin/env bash
# Starts the stand-in server (stubs/Server) on 127.0.0.1:${STANDIN_PORT:-3128} unless one already answers there;
# with --reset, stops the one this folder started and starts again from the seed data. The server trusts its own
# certificate.
set -e
cd "$(dirname "$0")"
port=${STANDIN_PORT:-3128}
answers() { curl -s -o /dev/null -x "http://127.0.0.1:$port" http://yoklama.example/sms_atilacak.php; }
if [ "$1" = "--reset" ]; then
  [ -f state/server.pid ] && kill "$(cat state/server.pid)" 2>/dev/null && sleep 0.5 || true
elif answers; then exit 0; fi
[ -f bin/Debug/net48/StandInServer.exe ] || dotnet build StandInServer.vbproj -v q -nologo >/dev/null
mkdir -p state
(cd bin/Debug/net48 && exec mono StandInServer.exe "$@") > state.log 2>&1 < /dev/null &
echo $! > state/server.pid
for i in $(seq 1 60); do answers && exit 0; sleep 0.5; done
echo "stand-in server did not start, see stubs/Server/state.log" >&2; exit 1
