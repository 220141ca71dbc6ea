#!/usr/bin/env bash
# Builds the program, its stand-ins and its tests, then runs the tests under Mono with the
# stand-ins started. Arguments: a part of a test's name, to run only those tests.
set -eu
cd "$(dirname "$0")/.."
dotnet build tests/DraviDor.Tests.vbproj -nologo -v q -clp:ErrorsOnly
dotnet build stubs/Lector/Lector.vbproj -nologo -v q -clp:ErrorsOnly
cd tests/bin/Debug
# A clean home: the program's settings start empty each run.
export HOME=$(mktemp -d)
. ../../../stubs/servicios.sh
mono DraviDor.Tests.exe "$@"
