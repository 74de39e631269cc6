#!/bin/bash
# Starts the program: readies the database (as the tests do), makes sure the sign-in admin/admin
# exists, builds, and runs the program under Mono, under Xvfb when there is no display.
set -e
cd "$(dirname "$0")"
db/setup.sh PatientTracking
mysql PatientTracking -e "INSERT INTO xUsers (UserName, UserPassword, UserIsActive, PrivilegeID)
    SELECT 'admin', 'admin', 1, 1 FROM DUAL WHERE NOT EXISTS (SELECT 1 FROM xUsers WHERE UserName = 'admin')"
dotnet build src/App.vbproj -nologo -v q
export MONO_IOMAP=all
[ -n "$DISPLAY" ] || exec xvfb-run -a mono src/bin/Debug/net48/App.exe
exec mono src/bin/Debug/net48/App.exe
