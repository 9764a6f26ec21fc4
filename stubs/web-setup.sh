#!/usr/bin/env bash
# Makes, once, a local certificate authority and a certificate for the https hosts the code names
# (for the web stand-in WebStub), and makes Mono trust that authority.
set -e
d="$(cd "$(dirname "$0")" && pwd)/.certs"
[ -f "$d/server.pfx" ] && exit 0
mkdir -p "$d" && cd "$d"
openssl req -x509 -newkey rsa:2048 -nodes -days 3650 -subj "/CN=TSViewer WebStub CA $(date +%s%N)" -keyout ca.key -out ca.crt 2>/dev/null
openssl req -newkey rsa:2048 -nodes -subj "/CN=www.tsviewer.com" -keyout server.key -out server.csr 2>/dev/null
echo "subjectAltName=DNS:www.tsviewer.com,DNS:teamspeak-servers.org,DNS:ark-servers.net" > san.ext
openssl x509 -req -in server.csr -CA ca.crt -CAkey ca.key -CAcreateserial -days 3650 -extfile san.ext -out server.crt 2>/dev/null
openssl pkcs12 -export -inkey server.key -in server.crt -passout pass: -keypbe PBE-SHA1-3DES -certpbe PBE-SHA1-3DES -macalg sha1 -out server.pfx
cert-sync --quiet --user ca.crt
