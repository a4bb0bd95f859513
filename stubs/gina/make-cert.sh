#!/bin/bash
# Setup for the e-card appliance stand-in: a test CA and a server certificate for 127.0.0.1
# (SAN IP:127.0.0.1 and DNS:127.0.0.1, which Mono's TLS needs), made once into certs/ (git-ignored),
# and the CA trusted system-wide and for Mono (update-ca-certificates + cert-sync). Idempotent.
set -e
d="$(cd "$(dirname "$0")" && pwd)/certs"
mkdir -p "$d"
if [ ! -s "$d/server.crt" ] || [ ! -s "$d/server.key" ] || [ ! -s "$d/ca.crt" ]; then
  openssl req -x509 -newkey rsa:2048 -nodes -days 3650 -subj "/CN=GINA stand-in test CA" \
    -addext "basicConstraints=critical,CA:TRUE" -addext "keyUsage=critical,keyCertSign,cRLSign" \
    -keyout "$d/ca.key" -out "$d/ca.crt" 2>/dev/null
  openssl req -newkey rsa:2048 -nodes -subj "/CN=127.0.0.1" -keyout "$d/server.key" -out "$d/server.csr" 2>/dev/null
  printf 'subjectAltName=IP:127.0.0.1,DNS:127.0.0.1,DNS:localhost\nbasicConstraints=CA:FALSE\nkeyUsage=digitalSignature,keyEncipherment\nextendedKeyUsage=serverAuth\n' > "$d/server.ext"
  openssl x509 -req -in "$d/server.csr" -CA "$d/ca.crt" -CAkey "$d/ca.key" -CAcreateserial -days 3650 \
    -extfile "$d/server.ext" -out "$d/server.crt" 2>/dev/null
  rm -f "$d/trusted"
fi
sum="$(sha256sum "$d/ca.crt" | cut -d' ' -f1)"
if [ "$(cat "$d/trusted" 2>/dev/null)" != "$sum" ]; then
  if [ "$(id -u)" = 0 ]; then
    cp "$d/ca.crt" /usr/local/share/ca-certificates/gina-stand-in-ca.crt
    update-ca-certificates >/dev/null 2>&1
    if command -v cert-sync >/dev/null; then
      cert-sync --quiet /etc/ssl/certs/ca-certificates.crt && echo "$sum" > "$d/trusted"
    fi
  elif command -v cert-sync >/dev/null; then
    cert-sync --quiet --user "$d/ca.crt" && echo "$sum" > "$d/trusted"
  fi
fi
echo "$d"
