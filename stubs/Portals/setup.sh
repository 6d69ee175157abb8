#!/usr/bin/env bash
# Sets up Debian's Chromium for the portal stand-in (server.py): a self-signed certificate for
# the portals' host names and the vendor's CRM sign-in, and a file in /etc/chromium.d that maps
# those names to the stand-in on loopback and accepts only that certificate. Also runs Chromium
# headless without a sandbox, as it must under root on a machine without a display or outside
# network.
#   bash setup.sh DIR    (DIR gets portal.crt and portal.key)
set -euo pipefail
dir="$1"; port="${PORTAL_PORT:-8443}"
mkdir -p "$dir"
if [ ! -f "$dir/portal.crt" ]; then
  openssl req -x509 -newkey rsa:2048 -nodes -days 3650 -subj "/CN=portal stand-in" \
    -addext "subjectAltName=DNS:onlineservices.tin.egov-nsdl.com,DNS:eportal.incometax.gov.in,DNS:crm.example" \
    -keyout "$dir/portal.key" -out "$dir/portal.crt" 2> /dev/null
fi
spki=$(openssl x509 -in "$dir/portal.crt" -pubkey -noout | openssl pkey -pubin -outform der \
  | openssl dgst -sha256 -binary | base64)
cat > /etc/chromium.d/veldetor-portals <<EOT
# The e-payment portals and the CRM sign-in go to the VeldeTor stand-in on loopback, whose certificate is accepted.
# (The rules hold spaces, so they go in as one argument of their own rather than in CHROMIUM_FLAGS.)
set -- "\$@" "--host-resolver-rules=MAP onlineservices.tin.egov-nsdl.com 127.0.0.1:$port,MAP eportal.incometax.gov.in 127.0.0.1:$port,MAP crm.example 127.0.0.1:$port"
export CHROMIUM_FLAGS="\$CHROMIUM_FLAGS --ignore-certificate-errors-spki-list=$spki"
# Headless, without sandbox or background connections: root, no display, no outside network.
export CHROMIUM_FLAGS="\$CHROMIUM_FLAGS --headless --no-sandbox --disable-gpu --disable-dev-shm-usage --disable-quic --no-first-run --disable-background-networking --disable-component-update --disable-sync"
EOT
