#!/usr/bin/env bash
# Builds and starts the program with the stand-ins it needs (see README.md).
set -eu
cd "$(dirname "$0")"
dotnet build src/DraviDor.vbproj -nologo -v q -clp:ErrorsOnly
dotnet build stubs/Lector/Lector.vbproj -nologo -v q -clp:ErrorsOnly
cd src/bin/Debug
. ../../../stubs/servicios.sh
mono DraviDor.exe
