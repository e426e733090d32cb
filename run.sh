#!/bin/bash
# Starts the program: builds it, starts MariaDB and the SQL Server stand-in, and runs it under Mono
# from its output folder, which holds serverName.txt, reps\*.rpt and the place of pharma.mdf.
set -e
root="$(cd "$(dirname "$0")" && pwd)"
dotnet build "$root/src/VeldaVik.vbproj" -v q -nologo
bash "$root/stubs/SqlServer/start.sh"
export MONO_IOMAP=all LANG=en_US.UTF-8 NTLM_USER_FILE="$root/stubs/ntlm_user"
cd "$root/src/bin/Debug/net48"
# importBill loads its lock images with Image.FromFile(cwd & "\6x.png"): MONO_IOMAP does not reach
# libgdiplus, so each also stands beside the folder under the name with the backslash.
for f in 6?.png; do cp "$f" "../net48\\$f"; done
exec mono VeldaVik.exe
