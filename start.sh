#!/usr/bin/env bash
# Builds the program and the stand-ins, lays the sample out in /tmp/sas-sample, starts the
# SQL Server stand-in (127.0.0.1:14330) and the VMR stand-in (127.0.0.1:18080) with it, then
# SASGUI from its output folder (it reads coresas.dll from there). The stand-ins stop when the
# window closes.
set -euo pipefail
cd "$(dirname "$0")"
sample=/tmp/sas-sample
for project in SASGUI stubs/SqlServer stubs/VMR; do dotnet build -v q --nologo "$project"; done

rm -rf "$sample"
mkdir -p "$sample"/{data,schemas,output,lads,logs,scans}
cp CoreSAS/Schemas/*.xsd "$sample/schemas/"
cp stubs/SqlServer/sample/scans/* "$sample/scans/"
cp stubs/VMR/sample/applications.xml "$sample/data/"

mono stubs/SqlServer/bin/Debug/net48/SqlServer.exe 14330 "$sample/data" \
    SASConfig=CoreSAS/SASConfiguration.sql SASConfig=stubs/SqlServer/sample/SASConfig.sql \
    Applications=stubs/SqlServer/sample/Applications.sql &
standins=$!
mono stubs/VMR/bin/Debug/net48/VMR.exe http://127.0.0.1:18080/vmr-v2/Service1.asmx "$sample/data/applications.xml" &
standins="$standins $!"
trap 'kill $standins 2>/dev/null' EXIT
for port in 14330 18080; do
    until (exec 3<>/dev/tcp/127.0.0.1/$port) 2>/dev/null; do sleep 0.2; done
done

cd SASGUI/bin/Debug/net48
if [ -n "${DISPLAY:-}" ]; then mono SASGUI.exe; else xvfb-run -a mono SASGUI.exe; fi
