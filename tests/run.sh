#!/usr/bin/env bash
# Builds the program and its tests, starts the sync server stand-in and runs the tests under Xvfb.
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build tests/calculadora.Tests.vbproj -nologo -v q -clp:ErrorsOnly
bash stubs/trp-sync/serve.sh >/dev/null 2>&1 &
server=$!
trap 'kill $server 2>/dev/null || true' EXIT
for i in $(seq 50); do
    python3 -c "import urllib.request; urllib.request.urlopen('http://trp-sync.example/TRP.car')" 2>/dev/null && break
    sleep 0.2
done
MONO_IOMAP=all MONO_MWF_SCALING=disable xvfb-run -a mono tests/bin/Debug/net48/calculadora.Tests.exe
