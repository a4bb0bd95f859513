#!/usr/bin/env bash
# Installs what is missing (Debian packages), builds every project and runs all tests under Xvfb.
set -euo pipefail
cd "$(dirname "$0")"
export MONO_IOMAP=all

packages="mono-complete xvfb xauth gcc libx11-dev sqlite3 openssl cups printer-driver-cups-pdf poppler-utils zbar-tools locales curl ca-certificates fonts-dejavu-core"
missing=""
for p in $packages; do
  dpkg -s "$p" >/dev/null 2>&1 || missing="$missing $p"
done
if [ -n "$missing" ]; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq $missing
fi

# de_AT for the runs of 003 (Mono reads LANG itself; this only keeps Gtk quiet)
locale -a | grep -qix 'de_AT.utf8' || { sed -i 's/^# *\(de_AT.UTF-8 UTF-8\)/\1/' /etc/locale.gen && locale-gen >/dev/null; }

stubs/win32/build.sh
dotnet build Dental.sln -nologo -v q

stubs/crystal/printer.sh
stubs/gina/start.sh
trap 'stubs/gina/stop.sh' EXIT

passed=0; failed=0; status=0
for t in */tests/*.??proj; do
  log=$(mktemp)
  xvfb-run -a dotnet test "$t" --no-build -nologo 2>&1 | tee "$log" || status=1
  passed=$((passed + $(awk -F'Passed: *' 'NF>1{n+=$2+0} END{print n+0}' "$log")))
  failed=$((failed + $(awk -F'Failed: *' 'NF>1{n+=$2+0} END{print n+0}' "$log")))
  rm -f "$log"
done
echo "$passed passed, $failed failed"
exit $status
