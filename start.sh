#!/usr/bin/env bash
# Builds and starts RadioCast against the Shoutcast directory stand-in (stubs/ShoutcastDirectory),
# under Xvfb where there is no display; stops the stand-in when RadioCast ends.
set -e
cd "$(dirname "$0")"
dotnet build src -c Release
. stubs/directory.sh
if [ -n "$DISPLAY" ]; then mono src/bin/Release/net48/RadioCast.exe; else xvfb-run -a -s "-screen 0 1024x768x24" mono src/bin/Release/net48/RadioCast.exe; fi
