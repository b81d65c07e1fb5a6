#!/usr/bin/env bash
# Starts the registry/support-site stand-in (stubs/RgWsPublic) and Smart Search pointed at it:
# the registry address setting in the built config, and the support site through http_proxy.
set -euo pipefail
cd "$(dirname "$0")"
port=${PORT:-8731}
bin=src/bin/Release/net48
dotnet build stubs/RgWsPublic -c Release -v q -nologo >/dev/null
dotnet build src -c Release -v q -nologo >/dev/null
mono stubs/RgWsPublic/bin/Release/net48/RgWsPublic.exe "$port" &
server=$!
trap 'kill $server' EXIT
sed -i "s#<value>[^<]*RgWsPublic[^<]*</value>#<value>http://127.0.0.1:$port/RgWsPublic/RgWsPublicPort</value>#" $bin/SmartSearch.exe.config
TEMP=/tmp MONO_IOMAP=all http_proxy=http://127.0.0.1:$port mono $bin/SmartSearch.exe
