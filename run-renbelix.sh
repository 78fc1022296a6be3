#!/usr/bin/env bash
# Starts RENBELIX here: MariaDB (lower_case_table_names=1, root password renbelix) and the
# control-server stand-in, the stand-ins of stubs/cmd on PATH, under Xvfb when there is no
# DISPLAY, in the working folder ./work (the program's c:\... paths become files there).
set -e
top=$(cd "$(dirname "$0")" && pwd)
bash "$top/.ci/start-db"
exe="$top/RENBELIX/bin/Debug/net48/RENBELIX.exe"
[ -f "$exe" ] || dotnet build "$top/RENBELIX/RENBELIX.vbproj" -v q
mkdir -p "$top/work"
cd "$top/work"
export PATH="$top/stubs/cmd:$PATH"
export RENBELIX_FINGER="${RENBELIX_FINGER:-$top/work/finger.txt}"
if [ -n "$DISPLAY" ]; then
  exec mono "$exe" "$@"
else
  exec xvfb-run -a mono "$exe" "$@"
fi
