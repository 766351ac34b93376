#!/bin/bash
# Builds and starts My Wifi Manager under Mono with the stand-ins from stubs/: the netsh launcher on
# PATH, with its pretend radio in $NETSH_HOME (stubs/netsh unless set), and the update server on port
# $UPDATE_PORT (8731 unless set), which the program reaches through http_proxy and trusts through the
# Mono certificate store in stubs/update-server/config.
set -e
cd "$(dirname "$0")"
for project in src stubs/netsh stubs/update-server; do dotnet build "$project" -c Release -nologo -v q; done
export PATH="$PWD/stubs/netsh:$PATH" NETSH_HOME="${NETSH_HOME:-$PWD/stubs/netsh}"
export XDG_CONFIG_HOME="$PWD/stubs/update-server/config"
bash stubs/update-server/certificate.sh
port=${UPDATE_PORT:-8731}
mono stubs/update-server/bin/UpdateServer.exe "$port" &
trap "kill $!" EXIT
http_proxy=http://127.0.0.1:$port mono src/bin/Release/net48/MyWifiManager.exe
