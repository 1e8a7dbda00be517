#!/usr/bin/env bash
# Makes the SMTP stand-in's certificate for the host "localhost", signed by a local CA that this machine
# (and so Mono, through ca-certificates-mono's cert-sync) then trusts. Writes smtp-localhost.pfx into the
# folder given (default: bin/Debug, beside the stand-in). Needs root for the trust store; run it again at any time.
set -euo pipefail
here=$(cd "$(dirname "$0")" && pwd)
out=${1:-$here/bin/Debug}
mkdir -p "$out"
cd "$out"
if [ ! -f smtp-localhost.pfx ]; then
  openssl req -x509 -newkey rsa:2048 -nodes -days 3650 -subj "/CN=Renterel SMTP stand-in CA" \
    -keyout ca.key -out ca.crt -addext "basicConstraints=critical,CA:TRUE" 2>/dev/null
  openssl req -newkey rsa:2048 -nodes -subj "/CN=localhost" -keyout localhost.key -out localhost.csr 2>/dev/null
  printf 'subjectAltName=DNS:localhost,IP:127.0.0.1\nextendedKeyUsage=serverAuth\n' > ext.cnf
  openssl x509 -req -in localhost.csr -CA ca.crt -CAkey ca.key -CAcreateserial -days 3650 -extfile ext.cnf \
    -out localhost.crt 2>/dev/null
  openssl pkcs12 -export -keypbe PBE-SHA1-3DES -certpbe PBE-SHA1-3DES -macalg sha1 -inkey localhost.key \
    -in localhost.crt -passout pass: -out smtp-localhost.pfx
fi
cp ca.crt /usr/local/share/ca-certificates/renterel-smtp-stand-in.crt
update-ca-certificates >/dev/null 2>&1
cert-sync --quiet /etc/ssl/certs/ca-certificates.crt >/dev/null 2>&1 || cert-sync /etc/ssl/certs/ca-certificates.crt >/dev/null
