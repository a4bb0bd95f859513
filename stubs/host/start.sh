#!/usr/bin/env bash
# Starts a run of 001 (the e-card module) as the practice program would have it running:
# the practice folder (practice.sh: databases, shared and local ini, temp), the host program's
# stand-in (HostStandIn.exe run: hidden windows MAIN, WZIM, KART, BEHA and its log window),
# then ECardModul.exe in the practice's environment. The host's log is also in <root>/host.log;
# the host stand-in ends with the module.
# usage: stubs/host/start.sh <practice root>
#   (after stubs/win32/build.sh, dotnet build Dental.sln and stubs/host/HostStandIn.vbproj)
# Without DISPLAY it runs itself under xvfb-run. Commands from another shell (with the DISPLAY,
# XAUTHORITY, environment and folder it prints):
#   mono stubs/host/bin/Debug/net48/HostStandIn.exe send ECRD "EURO ATS"
set -euo pipefail
[ -n "${DISPLAY:-}" ] || exec xvfb-run -a "$0" "$@"
here=$(cd "$(dirname "$0")" && pwd)
# the appliance's stand-in, stopped at the end only when this run started it
gina=$("$here/../gina/start.sh"); echo "$gina"
stop_gina=true; case "$gina" in *"already running"*) stop_gina=: ;; esac
trap '$stop_gina && "$here/../gina/stop.sh"' EXIT
mkdir -p "$1"
root=$(cd "$1" && pwd)
env=$("$here/practice.sh" "$root" | grep -E '^(export )?[A-Za-z_]+=' | sed 's/^export //')
while IFS= read -r line; do export "$line"; done <<< "$env"
cd "$root"
echo "DISPLAY=$DISPLAY"; [ -z "${XAUTHORITY:-}" ] || echo "XAUTHORITY=$XAUTHORITY"; echo "$env"; echo "cd $root"
: > host.log
mono "$here/bin/Debug/net48/HostStandIn.exe" run > >(tee host.log) &
host=$!
trap 'kill $host 2>/dev/null; $stop_gina && "$here/../gina/stop.sh"' EXIT
for i in $(seq 150); do grep -qs '^BEHA window' host.log && break; sleep 0.2; done
mono "$here/../../001_ECardModul/src/bin/Debug/net48/ECardModul.exe"
