#!/bin/bash
# Builds the program and its tests, starts MariaDB and the SQL Server stand-in on a test database of
# their own (created anew from src/pharma.sql), and runs the tests under Mono and Xvfb.
set -e
root="$(cd "$(dirname "$0")/.." && pwd)"
export VELDAVIK_DB="${VELDAVIK_DB:-/tmp/veldavik-test-mariadb}" VELDAVIK_PORT="${VELDAVIK_PORT:-14331}"
export VELDAVIK_SOCK="${VELDAVIK_SOCK:-/tmp/veldavik-test-sqlserver.sock}"
dotnet build "$root/tests/VeldaVik.Tests.vbproj" -v q -nologo
bash "$root/stubs/SqlServer/start.sh"
mariadb -S "$VELDAVIK_DB/mysql.sock" -uroot -e 'drop database pharma'
bash "$root/stubs/SqlServer/start.sh"
export MONO_IOMAP=all LANG=en_US.UTF-8 NTLM_USER_FILE="$root/stubs/ntlm_user"
cd "$root/tests/bin/Debug/net48"
# importBill loads its lock images with Image.FromFile(cwd & "\6x.png"): MONO_IOMAP does not reach
# libgdiplus, so each also stands beside the folder under the name with the backslash.
for f in 6?.png; do cp "$f" "../net48\\$f"; done
echo "127.0.0.1,$VELDAVIK_PORT" > serverName.txt
set +e
xvfb-run -a mono "${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" \
  VeldaVik.Tests.dll -parallel none "$@" 2>&1 | tee xunit.out
status=${PIPESTATUS[0]}
sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3 \4/p' xunit.out |
  { read t e f s && echo "tests: $((t - e - f - s)) passed, $((e + f)) failed, $s skipped"; }
exit $status
