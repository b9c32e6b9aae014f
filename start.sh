#!/usr/bin/env bash
# Starts the web API stand-in on 127.0.0.1:18080 in the background, then the program (PharmaAppS).
# The stand-in is stopped when the program exits. Builds nothing: run `dotnet build Pharma.sln` first.
set -u
cd "$(dirname "$0")"
mono stubs/WebApiServer/bin/Debug/net48/WebApiServer.exe 18080 &
srv=$!
trap 'kill "$srv" 2>/dev/null; wait "$srv" 2>/dev/null' EXIT
# wait until the stand-in accepts connections
for i in $(seq 100); do (exec 3<>/dev/tcp/127.0.0.1/18080) 2>/dev/null && break; sleep 0.1; done
MONO_IOMAP=all mono PharmaAppS/src/bin/Debug/net48/PharmaAppS.exe "$@"
