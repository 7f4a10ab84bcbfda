#!/bin/bash
# Installs what is missing (Debian's mono-complete and socat), builds the library, the example
# and the drive stand-in, and runs all tests under Mono with no display.
set -e
cd "$(dirname "$0")"
if ! dpkg -s mono-complete socat > /dev/null 2>&1; then
    apt-get update -qq
    DEBIAN_FRONTEND=noninteractive apt-get install -y -qq mono-complete socat > /dev/null
fi
bash stubs/cable.sh
export MONO_CONFIG=/tmp/GUICmd28335.mono.config
dotnet build example
dotnet build stubs/DriveStub
env -u DISPLAY dotnet test tests
