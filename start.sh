#!/bin/sh
# Starts BloodPressure: builds it, sets up the printer and font stand-ins (stubs/), makes
# Pressure.mdb from src/Pressure.sql where it is missing, and runs the program with Mono from this
# folder, which keeps Pressure.mdb between runs.
set -e
cd "$(dirname "$0")"
dotnet build src -nologo -v q
sh stubs/printer.sh
export FONTCONFIG_FILE="$PWD/stubs/fonts.conf"
[ -f Pressure.mdb ] || sqlite3 Pressure.mdb < src/Pressure.sql
if [ -n "$DISPLAY" ]; then
    exec mono src/bin/Debug/net48/BloodPressure.exe
fi
exec xvfb-run -a -s "-screen 0 1024x768x24" mono src/bin/Debug/net48/BloodPressure.exe
