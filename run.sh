#!/usr/bin/env bash
# Builds WeldeLix, lays out the working folder run/ from data/ and starts the program there.
set -e
cd "$(dirname "$0")"
dotnet build src/WeldeLix.vbproj -nologo -v q
./layout.sh run
cd run
exec mono ../src/bin/Debug/net48/WeldeLix.exe
