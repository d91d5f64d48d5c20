#!/usr/bin/env bash
# Makes the certificate for "localhost" that the SMTP stand-in (stubs/Smtp) offers at STARTTLS, and makes Mono trust
# it (Mono's SmtpClient checks it against Mono's own trust store and the host name "localhost"): self-signed, with
# subjectAltName DNS:localhost; certificate and key as PKCS#12 without password in /var/lib/urserver/smtp/localhost.pfx
# (the certificate also as localhost.pem); added to Mono's machine trust store with cert-sync, given the system's CA
# list plus this certificate (cert-sync drops from the store what its list lacks). Does nothing when all is in place.
set -euo pipefail
dir=/var/lib/urserver/smtp
pfx=$dir/localhost.pfx
pem=$dir/localhost.pem
trusted() {
  local want f
  want=$(openssl x509 -in "$pem" -noout -fingerprint -sha256)
  for f in /usr/share/.mono/new-certs/Trust/"$(openssl x509 -in "$pem" -noout -hash)".*; do
    [ -f "$f" ] && [ "$(openssl x509 -in "$f" -noout -fingerprint -sha256)" = "$want" ] && return 0
  done
  return 1
}
if [ -f "$pfx" ] && [ -f "$pem" ] && trusted; then exit 0; fi
mkdir -p "$dir"
tmp=$(mktemp -d)
trap 'rm -rf "$tmp"' EXIT
if [ ! -f "$pfx" ] || [ ! -f "$pem" ]; then
  openssl req -x509 -newkey rsa:2048 -nodes -days 3650 -subj "/CN=localhost" -addext "subjectAltName=DNS:localhost" \
    -keyout "$tmp/key.pem" -out "$pem" 2>/dev/null
  # PBE-SHA1-3DES and a SHA-1 MAC: the PKCS#12 forms that Mono reads.
  openssl pkcs12 -export -in "$pem" -inkey "$tmp/key.pem" -name localhost -passout pass: \
    -certpbe PBE-SHA1-3DES -keypbe PBE-SHA1-3DES -macalg sha1 -out "$pfx"
fi
cat /etc/ssl/certs/ca-certificates.crt "$pem" > "$tmp/bundle.crt"
cert-sync --quiet "$tmp/bundle.crt"
# A former localhost certificate is dropped from the legacy store after the import, and with it the BTLS store's file
# of the same subject hash, so after a new certificate a second run is needed.
trusted || cert-sync --quiet "$tmp/bundle.crt"
trusted
