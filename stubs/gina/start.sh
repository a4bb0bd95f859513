#!/bin/bash
# Starts the e-card appliance stand-in (GinaStub, see Program.vb) in the background on
# 127.0.0.1:$GINA_PORT (default 8443): makes and trusts the test certificate if needed
# (make-cert.sh), builds if needed, waits until it answers; pid in gina.pid, log in gina.log.
# stop.sh ends it.
set -e
here="$(cd "$(dirname "$0")" && pwd)"
port="${GINA_PORT:-8443}"
"$here/make-cert.sh" >/dev/null
if [ -f "$here/gina.pid" ] && kill -0 "$(cat "$here/gina.pid")" 2>/dev/null; then
  echo "GINA stand-in already running (pid $(cat "$here/gina.pid"))"; exit 0
fi
dll="$here/bin/Debug/net10.0/GinaStub.dll"
if [ ! -f "$dll" ] || [ -n "$(find "$here" -maxdepth 1 \( -name '*.vb' -o -name '*.vbproj' \) -newer "$dll")" ]; then
  dotnet build "$here/GinaStub.vbproj" -nologo -v q
fi
nohup dotnet "$dll" --port "$port" --cert "$here/certs/server.crt" --key "$here/certs/server.key" \
  --catalogue "$here/catalogue.xml" >"$here/gina.log" 2>&1 &
echo $! >"$here/gina.pid"
for i in $(seq 1 150); do
  if curl -s --cacert "$here/certs/ca.crt" "https://127.0.0.1:$port/operator/state" >/dev/null; then
    echo "GINA stand-in on https://127.0.0.1:$port (pid $(cat "$here/gina.pid"))"; exit 0
  fi
  kill -0 "$(cat "$here/gina.pid")" 2>/dev/null || break
  sleep 0.2
done
echo "GINA stand-in did not start, see $here/gina.log" >&2
exit 1
