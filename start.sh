#!/usr/bin/env bash
# Builds and starts the program under Mono in the folder run/, with the router stand-in at
# fritz.box; with --no-router, without it. The stand-in ends when the program does.
set -eu
cd "$(dirname "$0")"
grep -q '^127\.0\.0\.1[[:space:]]\+fritz\.box' /etc/hosts || echo '127.0.0.1 fritz.box' >> /etc/hosts
dotnet build src/FritzDSL.vbproj -nologo -v q
if [ "${1:-}" != "--no-router" ]; then
    dotnet build stubs/Router/Router.vbproj -nologo -v q
    mono stubs/Router/bin/Debug/net48/Router.exe &
    trap "kill $!" EXIT
fi
display=()
[ -n "${DISPLAY:-}" ] || display=(xvfb-run -a)
mkdir -p run
cd run
MONO_IOMAP=all "${display[@]}" mono ../src/bin/Debug/net48/FritzDSL.exe
