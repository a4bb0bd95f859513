#!/bin/bash
# Stand-in helper for the cash-register signature card (a device): makes a simulated card reader
# folder for the pcsc stand-in (SimCard.cs) with openssl: a test CA, the card's EC P-256 key and its
# certificate signed by that CA, the card's files laid out as its family keeps them, and the PIN as
# 003_eurenverelregkassacmd sends it (PIN 123456, FortschrittForm.cs phase 50).
# Usage: make-card.sh READERS_FOLDER [READER_NAME] [acos|cardos] [SERIAL_HEX] [CIN_HEX]
# Then run the program with PCSC_SIM_READERS=READERS_FOLDER. A card already there is kept.
set -e
readers=${1:?usage: make-card.sh READERS_FOLDER [READER_NAME] [acos|cardos] [SERIAL_HEX] [CIN_HEX]}
name=${2:-Sim Reader 0}
family=${3:-acos}
serial=${4:-1a2b}
cin=${5:-0123456789ABCDEF}
dir="$readers/$name"
# an existing card stays as it is (its key and certificate), so the script can run at every start
[ -f "$dir/atr" ] && { echo "$dir"; exit 0; }
mkdir -p "$dir/3F00"
cd "$dir"
openssl ecparam -name prime256v1 -genkey -noout -out ca.key
openssl req -new -x509 -key ca.key -subj "/CN=Test Kassen-CA" -days 3650 -out ca.pem
openssl ecparam -name prime256v1 -genkey -noout -out card.key
openssl pkcs8 -topk8 -nocrypt -in card.key -outform DER -out key.der
openssl req -new -key card.key -subj "/C=AT/O=Test/CN=Test Registrierkasse $serial" -out card.csr
printf 'keyUsage=critical,digitalSignature,nonRepudiation\nsubjectKeyIdentifier=hash\nauthorityKeyIdentifier=keyid\n' > card.ext
openssl x509 -req -in card.csr -CA ca.pem -CAkey ca.key -set_serial "0x$serial" -days 3650 -extfile card.ext -out cert.pem
rm -f card.csr card.ext card.key ca.key
case "$family" in
  acos)
    echo 3BBF11008131FE45455041000000000000000000000000 > atr
    printf 'A0000001184543\nA000000118454E\n' > aids
    mkdir -p 3F00/DF70 3F00/DF71
    certfile=3F00/DF70/C002; cinfile=3F00/DF71/D001
    echo 3132333435360000 > pin ;;
  cardos)
    echo 3BDF18008131FE588031B05202046405C903AC73B7B1D422 > atr
    echo D0400000220001 > aids
    mkdir -p 3F00/DF01
    certfile=3F00/DF01/C000; cinfile=3F00/D001
    echo 26123456FFFFFFFF > pin ;;
  *) echo "unknown card family $family" >&2; exit 1 ;;
esac
openssl x509 -in cert.pem -outform DER -out "$certfile"
printf "$(echo "$cin" | sed 's/../\\x&/g')" > "$cinfile"
echo "$dir"
