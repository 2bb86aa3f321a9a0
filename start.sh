#!/usr/bin/env bash
# Starts the program: builds it, makes PDM.mdb, PDM1.mdb and PDM2.mdb from the schema in the
# program folder where they are missing, and runs Manager.exe there under Mono (on $DISPLAY, or
# under Xvfb where there is none).
set -e
here=$(cd "$(dirname "$0")" && pwd)
dotnet build "$here/src" -nologo -v q
cd "$here/src/bin/Debug/net48"
for db in PDM PDM1 PDM2; do
  [ -f $db.mdb ] || sqlite3 $db.mdb < "$here/src/$db.sql"
done
export MONO_IOMAP=all MONO_HELP_VIEWER=${MONO_HELP_VIEWER:-xchm}
if [ -n "$DISPLAY" ]; then exec mono Manager.exe; else exec xvfb-run -a mono Manager.exe; fi
