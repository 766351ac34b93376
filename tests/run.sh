#!/bin/bash
# Builds the program, the stand-ins and the tests, then runs the tests under Mono and Xvfb.
set -e
cd "$(dirname "$0")/.."
if ! command -v mono >/dev/null || ! command -v xvfb-run >/dev/null || ! command -v openssl >/dev/null; then
    apt-get update && DEBIAN_FRONTEND=noninteractive apt-get install -y mono-complete xvfb xauth openssl
fi
dotnet build stubs/netsh -nologo -v q
dotnet build stubs/update-server -nologo -v q
dotnet build tests -nologo -v q
runner=~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe
# Mono keeps the registry, where the settings go, under $HOME/.mono, and its trust store, where the update
# server stand-in's certificate goes, under $HOME/.config/.mono: the tests get a home of their own.
export HOME="$(mktemp -d)"
unset XDG_CONFIG_HOME
bash stubs/update-server/certificate.sh
xvfb-run -a mono "$runner" tests/bin/Debug/net48/MyWifiManager.Tests.dll -noshadow -noappdomain
