#!/usr/bin/env bash
# Stand-in for the alliance list's sync server: points trp-sync.example (the address in
# Truppentool) at this machine and serves www/ over HTTP with python3's http.server, so that
# "Aktualisieren" downloads www/TRP.car, the online list. Runs until it is stopped.
set -e
cd "$(dirname "$0")"
grep -q "trp-sync.example" /etc/hosts || echo "127.0.0.1 trp-sync.example" >> /etc/hosts
exec python3 -m http.server 80 --bind 127.0.0.1 --directory www
