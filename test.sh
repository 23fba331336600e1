#!/usr/bin/env bash
# Builds both programs, their stand-ins and tests, then runs every test under Mono and Xvfb.
set -uo pipefail
cd "$(dirname "$0")"
export LANG=en_US.ISO-8859-1 MONO_IOMAP=all
dotnet build -v q -nologo 001_ExecUpdate/tests/ExecUpdate.Tests.csproj || exit 1
dotnet build -v q -nologo 002_RconMaxMW/tests/RconMaxMW.Tests.vbproj || exit 1
runner=~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe
rc=0
for dll in 001_ExecUpdate/tests/bin/Debug/net48/ExecUpdate.Tests.dll 002_RconMaxMW/tests/bin/Debug/net48/RconMaxMW.Tests.dll; do
  xvfb-run -a mono "$runner" "$dll" -parallel none 2>&1 | tee -a /tmp/xunit.$$.log
  [ "${PIPESTATUS[0]}" -eq 0 ] || rc=1
done
awk '/Total: /{for(i=1;i<=NF;i++){if($i=="Total:")t+=$(i+1);if($i=="Failed:")f+=$(i+1);if($i=="Errors:")f+=$(i+1)}} END{printf "%d passed, %d failed\n", t-f, f}' FS='[ ,]+' /tmp/xunit.$$.log
rm -f /tmp/xunit.$$.log
exit $rc
