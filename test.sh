#!/usr/bin/env bash
# Installs what is missing (Mono, Xvfb), builds, and runs the tests under Xvfb against the
# Shoutcast directory stand-in (stubs/ShoutcastDirectory), which it starts and stops.
set -e
cd "$(dirname "$0")"
dotnet build tests -c Release
. stubs/directory.sh
cd tests/bin/Release/net48
xvfb-run -a -s "-screen 0 1024x768x24" mono xunit.console.exe Tests.dll -noappdomain
