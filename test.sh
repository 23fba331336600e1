#!/usr/bin/env bash
# Builds both programs, their stand-ins and their tests, then runs every test under Mono and Xvfb.
set -uo pipefail
cd "$(dirname "$0")"
export LANG=en_US.ISO-8859-1 MONO_IOMAP=all
dotnet build -v q -nologo 001_ExecUpdate/tests/ExecUpdate.Tests.csproj || exit 1
dotnet build -v q -nologo 002_RconMaxMW/tests/RconMaxMW.Tests.vbproj || exit 1
log=$(mktemp)
xvfb-run -a -s "-screen 0 1280x1024x24" mono ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe \
  001_ExecUpdate/tests/bin/Debug/net48/ExecUpdate.Tests.dll -parallel none 2>&1 | tee -a "$log"
# RconMaxMW keeps its settings in the registry and its files in the documents folder: a new home
# for the run. Its runner runs from the test output folder, which holds the program's install files.
# The program ends every other process of its own name at start: RUNNER names the runner's copy,
# for runs side by side.
runner=${RUNNER:-xunit.console}
(cd 002_RconMaxMW/tests/bin/Debug/net48 && { [ "$runner" = xunit.console ] || { cp xunit.console.exe "$runner.exe"; cp xunit.console.exe.config "$runner.exe.config"; }; } &&
  HOME=$(mktemp -d) xvfb-run -a -s "-screen 0 1280x1024x24" mono "$runner.exe" RconMaxMW.Tests.dll -parallel none -noappdomain) 2>&1 | tee -a "$log"
# A program that ends its own process (End) would leave no summary behind: that is a failure.
# Mono may still fail in its finalizers after the summary, so the summaries decide: both present,
# nothing failed.
rc=0
[ "$(grep -c 'Total: ' "$log")" -eq 2 ] || { echo "a test run ended before its summary"; rc=1; }
grep 'Total: ' "$log" | grep -qv 'Errors: 0, Failed: 0,' && rc=1
awk '/Total: /{gsub(",","");for(i=1;i<=NF;i++){if($i=="Total:")t+=$(i+1);if($i=="Failed:"||$i=="Errors:")f+=$(i+1);if($i=="Skipped:")s+=$(i+1)}}
     END{printf "%d passed, %d failed, %d skipped\n", t-f-s, f, s}' "$log"
rm -f "$log"
exit $rc
