#!/bin/sh
# Starts regkassacmd with the simulated card reader of stubs/pcsc (the test card is made once, in
# $PCSC_SIM_READERS or ~/.regkassa-readers) and the Austrian culture its amounts follow ("10,50").
# Example: ./start.sh /aes key.txt ; ./start.sh /in in.txt /out out.txt ; ./start.sh /bonview bon.txt
here=$(cd "$(dirname "$0")" && pwd)
PCSC_SIM_READERS=${PCSC_SIM_READERS:-$HOME/.regkassa-readers}
export PCSC_SIM_READERS
bash "$here/../stubs/pcsc/make-card.sh" "$PCSC_SIM_READERS" >/dev/null 2>&1 || { echo "make-card.sh failed" >&2; exit 1; }
LANG=de_AT.UTF-8 exec mono "$here/src/bin/Debug/net48/eurenverelregkassacmd.exe" "$@"
