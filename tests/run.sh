#!/usr/bin/env bash
# Builds NetWork and its tests and runs every test inside the stand-in network (stubs/run.sh),
# under Xvfb, one test at a time on one thread; ends with "N passed, N failed".
set -e
cd "$(dirname "$0")"
dotnet build -v q -nologo NetWork.Tests.vbproj
runner=$(dotnet nuget locals global-packages -l | sed "s/^global-packages: //")/nunit.consolerunner/3.22.0/tools/nunit3-console.exe
status=0
bash ../stubs/run.sh xvfb-run -a mono "$runner" --inprocess --workers=0 --result=TestResult.xml bin/Debug/net48/NetWork.Tests.dll "$@" || status=$?
grep -o '<test-run [^>]*>' TestResult.xml | sed -E 's/.* passed="([0-9]+)" failed="([0-9]+)".*/\1 passed, \2 failed/'
exit $status
