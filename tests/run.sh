#!/bin/bash
# Builds the program, the netsh stand-in and the tests, then runs the tests under Mono and Xvfb.
set -e
cd "$(dirname "$0")/.."
if ! command -v mono >/dev/null || ! command -v xvfb-run >/dev/null; then
    apt-get update && DEBIAN_FRONTEND=noninteractive apt-get install -y mono-complete xvfb xauth
fi
dotnet build stubs/netsh -nologo -v q
dotnet build tests -nologo -v q
# Mono keeps the registry, where the settings go, under $HOME/.mono: the tests get a home of their own.
runner=~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe
HOME="$(mktemp -d)" xvfb-run -a mono "$runner" tests/bin/Debug/net48/MyWifiManager.Tests.dll -noshadow -noappdomain
