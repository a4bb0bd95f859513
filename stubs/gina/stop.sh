#!/bin/bash
# Stops the e-card appliance stand-in started by start.sh (pid in gina.pid).
here="$(cd "$(dirname "$0")" && pwd)"
[ -f "$here/gina.pid" ] || exit 0
pid="$(cat "$here/gina.pid")"
kill "$pid" 2>/dev/null && for i in $(seq 1 50); do kill -0 "$pid" 2>/dev/null || break; sleep 0.1; done
rm -f "$here/gina.pid"
