#!/usr/bin/env bash
# Builds everything and runs all tests (net48, on Mono).
set -euo pipefail
cd "$(dirname "$0")"
export MONO_IOMAP=all
dotnet build 001_EANet/example/Example.csproj -nologo -v q
dotnet build 001_EANet/tests/EANet.Tests.csproj -nologo -v q
dotnet build 002_SMapNet/tests/SMapNet.Tests.vbproj -nologo -v q
packages="$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')"
runner="$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
display=(); [ -n "${DISPLAY:-}" ] || display=(xvfb-run -a)
log="$(mktemp)"
status=0
mono "$runner" 001_EANet/tests/bin/Debug/net48/EANet.Tests.dll | tee -a "$log" || status=1
"${display[@]}" mono "$runner" 002_SMapNet/tests/bin/Debug/net48/SMapNet.Tests.dll -parallel none | tee -a "$log" || status=1
grep 'Total:' "$log" | awk -F'[:,]' '{t+=$2; f+=$4+$6} END {print "Tests: " t-f " passed, " f " failed"}'
rm -f "$log"
exit $status
