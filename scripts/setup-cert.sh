#!/usr/bin/env bash
# Puts the service certificate "FendarenCA" (self-signed, with its private key) into Mono's LocalMachine My store,
# where FendarenURServer looks it up by subject name. Does nothing when it is already there.
set -euo pipefail
# The list is read whole first: grep -q closing the pipe early would fail the pipeline (pipefail) and add another copy.
listed=$(certmgr -list -c -m My 2>/dev/null || true)
if grep -q "CN=FendarenCA" <<<"$listed"; then exit 0; fi
dir=$(mktemp -d)
trap 'rm -rf "$dir"' EXIT
# A new key is made until none of its private values starts with a zero byte at its full length (256 bytes for the
# private exponent, 128 for the others): Mono's btls certificate (x86_64) fails to take such a key from the store, and
# the program then finds no private key for the service (openssl makes such a key a few times in a hundred).
while :; do
  openssl req -x509 -newkey rsa:2048 -nodes -days 3650 -subj "/CN=FendarenCA" \
    -keyout "$dir/key.pem" -out "$dir/cert.pem" 2>/dev/null
  openssl rsa -in "$dir/key.pem" -noout -text | awk '
    /^[A-Za-z]/ { name = $1; next }
    { gsub(/[ :]/, ""); hex[name] = hex[name] $0 }
    END {
      split("privateExponent: prime1: prime2: exponent1: exponent2: coefficient:", names, " ")
      for (i = 1; i <= 6; i++) { v = hex[names[i]]; sub(/^(00)+/, "", v); if (length(v) != (i == 1 ? 512 : 256)) exit 1 }
    }' && break
done
# PBE-SHA1-3DES and a SHA-1 MAC: the PKCS#12 forms that Mono reads.
openssl pkcs12 -export -in "$dir/cert.pem" -inkey "$dir/key.pem" -name FendarenCA -passout pass:FendarenCA \
  -certpbe PBE-SHA1-3DES -keypbe PBE-SHA1-3DES -macalg sha1 -out "$dir/FendarenCA.pfx"
certmgr -add -c -m -p FendarenCA My "$dir/FendarenCA.pfx" >/dev/null
