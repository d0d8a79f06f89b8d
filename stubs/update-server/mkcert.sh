#!/bin/sh
# For the update server stand-in (server.py): a self-signed cert for its two hosts, made once, then trusted in Mono's
# per-user store. Safe to run every time.
# The subject is unique per generated cert: cert-sync names BTLS store files by subject hash, and replacing a cert with
# a same-subject one deletes the new file (old one removed after the new one was written over it) until the next run.
# Usage: mkcert.sh [DIR]  -> DIR/tls.pem (key + cert, for server.py) and DIR/tls.crt (cert only)
set -e
dir=${1:-$HOME/.cache/update-server}
mkdir -p "$dir"
if [ ! -s "$dir/tls.pem" ]; then
  openssl req -x509 -newkey rsa:2048 -nodes -days 3650 -subj "/O=update-server stand-in $(date +%s%N)/CN=updates.example" \
    -addext "subjectAltName=DNS:updates.example,DNS:softvendor.example" -addext "basicConstraints=critical,CA:TRUE" \
    -keyout "$dir/tls.key" -out "$dir/tls.crt" 2>/dev/null
  cat "$dir/tls.key" "$dir/tls.crt" > "$dir/tls.pem.tmp" && mv "$dir/tls.pem.tmp" "$dir/tls.pem" && rm "$dir/tls.key"
fi
cert-sync --quiet --user "$dir/tls.crt"
