#!/usr/bin/env bash
# Runs NetWork, or any command, on the stand-ins: the stand-in LAN (lan.sh), the Kerberos realm
# (realm.sh) and the SQL Server stand-in (SqlServerStub/, instance SQLEXPRESS on TCP 14330), all
# inside nw-host, the program's PC. They are taken down when the command ends.
# Usage: stubs/run.sh              builds and starts the program (under Xvfb when there is no display)
#        stubs/run.sh COMMAND...   runs COMMAND there instead
set -e
here=$(cd "$(dirname "$0")" && pwd)
dotnet build -v q -nologo "$here/SqlServerStub/SqlServerStub.vbproj"
if [ $# -eq 0 ]; then
  dotnet build -v q -nologo "$here/../src/NetWork.vbproj"
  set -- mono "$here/../src/bin/Debug/net48/NetWork.exe"
  [ -n "${DISPLAY:-}" ] || set -- xvfb-run -a "$@"
fi
bash "$here/lan.sh" up
source "$here/realm.sh" up
ip netns exec nw-host mono "$here/SqlServerStub/bin/Debug/net48/SqlServerStub.exe" 14330 SQLEXPRESS > /dev/null &
stub=$!
for i in $(seq 50); do ip netns exec nw-host bash -c "echo > /dev/tcp/127.0.0.1/14330" 2> /dev/null && break; sleep 0.2; done
trap 'kill $stub 2>/dev/null; bash "$here/realm.sh" down; bash "$here/lan.sh" down' EXIT
ip netns exec nw-host "$@"
