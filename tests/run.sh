#!/usr/bin/env bash
# Builds the program, its stand-ins and its tests, then runs the tests under Mono with the
# stand-ins started. Arguments: a part of a test's name, to run only those tests.
set -eu
cd "$(dirname "$0")/.."
dotnet build tests/DraviDor.Tests.vbproj -nologo -v q -clp:ErrorsOnly
dotnet build stubs/Lector/Lector.vbproj -nologo -v q -clp:ErrorsOnly
cd tests/bin/Debug
# A clean home and database: the program's settings and its server start empty each run.
export HOME=$(mktemp -d) APP_DB_NUEVA=1
. ../../../stubs/servicios.sh
mono DraviDor.Tests.exe "$@"
