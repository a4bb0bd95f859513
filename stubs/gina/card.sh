#!/bin/bash
# Operator of the e-card appliance stand-in (GINA_PORT, default 8443):
#   card.sh insert <reader> <card id or cin>   card.sh pull <reader>   card.sh state
#   card.sh konsultation <svnr> [dd.MM.yyyy]   (recorded as by another workstation)
#   card.sh storno <konsultation id>           (cancels a consultation)
#   card.sh offline | online                   (every SOAP call faults / answers again)
here="$(cd "$(dirname "$0")" && pwd)"
u="https://127.0.0.1:${GINA_PORT:-8443}/operator"
c() { curl -sS --fail-with-body --cacert "$here/certs/ca.crt" "$@"; }
case "$1" in
  insert) c -X POST "$u/insert?reader=$2&card=$3" ;;
  pull) c -X POST "$u/pull?reader=$2" ;;
  state) c "$u/state" ;;
  konsultation) c -X POST "$u/konsultation?svnr=$2${3:+&datum=$3}" ;;
  storno) c -X POST "$u/storno?id=$2" ;;
  offline|online) c -X POST "$u/$1" ;;
  *) sed -n '2,6p' "$0" >&2; exit 2 ;;
esac
