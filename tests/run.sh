#!/usr/bin/env bash
# Builds the program and its tests, starts what the tests use (Xvfb when no DISPLAY is set, the update
# server stand-in named in http_proxy, stubs/ on PATH) and runs the tests under Mono.
set -e
here=$(cd "$(dirname "$0")/.." && pwd)
dotnet build -nologo -v q "$here/tests/ffmp.Tests/ffmp.Tests.vbproj"
dotnet build -nologo -v q "$here/stubs/update/UpdateServer.vbproj"
pids=()
trap 'kill "${pids[@]}" 2>/dev/null' EXIT
if [ -z "$DISPLAY" ]; then
  Xvfb :99 -screen 0 1280x1024x24 >/dev/null 2>&1 & pids+=($!)
  export DISPLAY=:99
  sleep 1
fi
port=${UPDATE_PORT:-8732}
mono "$here/stubs/update/bin/Debug/net48/UpdateServer.exe" "$port" >/dev/null & pids+=($!)
export MONO_IOMAP=all PATH="$here/stubs:$PATH" http_proxy="http://127.0.0.1:$port"
export XDG_CONFIG_HOME="$here/stubs/update/bin/Debug/net48/config"  # Mono trusts the stand-in's certificate
packages=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')
set +e
mono "$packages/xunit.runner.console/2.9.3/tools/net462/xunit.console.exe" \
  "$here/tests/ffmp.Tests/bin/Debug/net48/ffmp.Tests.dll" -noshadow -noappdomain -parallel none | tee /tmp/ffmp-tests.log
status=${PIPESTATUS[0]}
sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3 \4/p' /tmp/ffmp-tests.log |
  while read -r total errors failed skipped; do echo "$((total - failed - skipped)) passed, $failed failed, $skipped skipped"; done
exit "$status"
