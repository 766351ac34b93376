#!/bin/bash
# Makes the update server stand-in's self-signed certificate for updates.example, once, and adds it to
# the Mono trust store of this user (in $XDG_CONFIG_HOME/.mono, else ~/.config/.mono).
set -e
cd "$(dirname "$0")"
if [ ! -f certificate.pfx ]; then
    openssl req -x509 -newkey rsa:2048 -nodes -subj /CN=updates.example -addext subjectAltName=DNS:updates.example -days 3650 -keyout certificate.key -out certificate.pem 2>/dev/null
    # Mono reads only the older PKCS#12 ciphers.
    openssl pkcs12 -export -legacy -passout pass: -inkey certificate.key -in certificate.pem -out certificate.pfx
fi
cert-sync --quiet --user certificate.pem
