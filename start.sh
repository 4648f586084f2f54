#!/bin/bash
# Builds Licence.exe and runs it under Mono (or runs the command given instead, as the tests do),
# with the SMTP stand-in, Debian's python3-aiosmtpd on localhost:25, beside it and an Xvfb display
# where there is no X display; both are stopped by their process ids when it ends.
set -e
cd "$(dirname "$0")"
dotnet build src -c Release -nologo -v q
if [ -z "$DISPLAY" ]; then
    displayfile=$(mktemp)
    Xvfb -displayfd 3 -screen 0 1024x768x24 3>"$displayfile" &
    xvfb=$!
    until [ -s "$displayfile" ]; do sleep 0.1; done
    export DISPLAY=:$(cat "$displayfile")
    rm -f "$displayfile"
fi
/usr/bin/python3 -m aiosmtpd -n -l localhost:25 &
smtp=$!
trap 'kill $smtp $xvfb 2>/dev/null' EXIT
until (exec 3<>/dev/tcp/localhost/25) 2>/dev/null; do sleep 0.1; done
if [ $# -eq 0 ]; then
    set -- mono src/bin/Release/net48/Licence.exe
fi
"$@"
