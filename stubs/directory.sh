# Sourced by test.sh and start.sh: installs what is missing (Mono, Xvfb), builds and starts the
# Shoutcast directory stand-in on port 8765 (or PORT), stops it when the caller ends, and points
# the program at it.
command -v mono >/dev/null && command -v xvfb-run >/dev/null || { apt-get update && DEBIAN_FRONTEND=noninteractive apt-get install -y mono-complete xvfb; }
dotnet build stubs/ShoutcastDirectory -c Release
port=${PORT:-8765}
mono stubs/ShoutcastDirectory/bin/Release/net48/ShoutcastDirectory.exe $port &
trap "kill $!" EXIT
until (echo > /dev/tcp/127.0.0.1/$port) 2>/dev/null; do sleep 0.2; done
export http_proxy=http://127.0.0.1:$port MONO_IOMAP=all
