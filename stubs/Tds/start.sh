#!/bin/bash
# Builds the management server stand-in and starts it in the background on 127.0.0.1:14330, unless it already answers.
cd "$(dirname "$0")"
listening() { (exec 3<>/dev/tcp/127.0.0.1/14330) 2>/dev/null; }
listening && exit 0
dotnet build -v q -nologo >/dev/null || exit 1
nohup mono bin/Debug/net48/SllotTds.exe >/dev/null 2>&1 &
for i in $(seq 50); do listening && exit 0; sleep 0.2; done
exit 1
