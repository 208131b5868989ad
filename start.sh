#!/usr/bin/env bash
# Builds and starts ffmpいーじー as a user would, with the stand-ins of its Windows hosts (see README):
# stubs/ on PATH (SHUTDOWN.exe, notepad.exe), the update server stand-in on 127.0.0.1 named in http_proxy.
set -e
here=$(cd "$(dirname "$0")" && pwd)
dotnet build -nologo -v q "$here/src/ffmp.vbproj" >/dev/null
dotnet build -nologo -v q "$here/stubs/update/UpdateServer.vbproj" >/dev/null
port=${UPDATE_PORT:-8731}
export DISPLAY=${DISPLAY:-:99} MONO_IOMAP=all PATH="$here/stubs:$PATH" http_proxy="http://127.0.0.1:$port"
export XDG_CONFIG_HOME="$here/stubs/update/bin/Debug/net48/config"  # Mono trusts the stand-in's certificate
mono "$here/stubs/update/bin/Debug/net48/UpdateServer.exe" "$port" ${UPDATE_FOLDER:+"$UPDATE_FOLDER"} &
server=$!
trap 'kill $server' EXIT
mono "$here/src/bin/Debug/net48/ffmp.exe"
