#!/usr/bin/env bash
# Starts SMap.Net (builds it first when it is not built yet).
set -euo pipefail
cd "$(dirname "$0")"
exe=002_SMapNet/src/bin/Debug/net48/SMapNet.exe
[ -f "$exe" ] || dotnet build 002_SMapNet/src/SMapNet.vbproj -nologo -v q
export MONO_IOMAP=all
if [ -n "${DISPLAY:-}" ]; then
  exec mono "$exe" "$@"
else
  exec xvfb-run -a mono "$exe" "$@"
fi
