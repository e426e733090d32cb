#!/bin/bash
# Starts the program: builds it, starts MariaDB and the SQL Server stand-in, and runs it under Mono
# from its output folder, which holds serverName.txt, reps\*.rpt and the place of pharma.mdf.
set -e
root="$(cd "$(dirname "$0")" && pwd)"
dotnet build "$root/src/VeldaVik.vbproj" -v q -nologo
bash "$root/stubs/SqlServer/start.sh"
export MONO_IOMAP=all LANG=en_US.UTF-8 NTLM_USER_FILE="$root/stubs/ntlm_user"
cd "$root/src/bin/Debug/net48"
exec mono VeldaVik.exe
