#!/usr/bin/env bash
# Builds and starts IPチェッカー under Mono, with the stand-in for the IP check service
# (stubs/CheckIP) on 127.0.0.1:${PORT:-8080} and the built program's IPCheckServer setting
# pointed at it. Without a display it runs under Xvfb.
set -e
cd "$(dirname "$0")"
port=${PORT:-8080}
dotnet build src -v q -nologo
dotnet build stubs/CheckIP -v q -nologo
mono stubs/CheckIP/bin/Debug/net48/CheckIP.exe "$port" &
trap "kill $!" EXIT
sed -i "s#<value>http://[^<]*</value>#<value>http://127.0.0.1:$port/</value>#" src/bin/Debug/net48/IP.exe.config
sleep 1
export MONO_IOMAP=all
if [ -n "${DISPLAY:-}" ]; then mono src/bin/Debug/net48/IP.exe; else xvfb-run -a mono src/bin/Debug/net48/IP.exe; fi
