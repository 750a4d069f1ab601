#!/usr/bin/env bash
# Builds the program, the stand-ins and the tests, makes the test databases, and runs every test
# under an X display (Xvfb when none is set). Ends with the line "N passed, N failed".
set -e
top=$(cd "$(dirname "$0")/.." && pwd)
dotnet build "$top/stubs/winmerge" -nologo -v q
dotnet build "$top/src" -nologo -v q
dotnet build "$top/tests/OracleExport.Tests" -nologo -v q
for db in oe_test1:schema1 oe_test2:schema2 oe_many:many; do
  "$top/stubs/oracle-db.sh" "${db%%:*}" oe_user oe_pass "$top/tests/data/${db##*:}.sql"
done
cd "$top/tests/OracleExport.Tests/bin/Debug/net48"
export MONO_IOMAP=all PATH="$top/stubs:$PATH"
if [ -z "$DISPLAY" ]; then
  exec xvfb-run -a -s "-screen 0 1280x1024x24" mono OracleExport.Tests.exe "$@"
fi
exec mono OracleExport.Tests.exe "$@"
