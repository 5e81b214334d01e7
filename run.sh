#!/bin/bash
# Builds and starts the program: ./run.sh   (under Xvfb where there is no screen: xvfb-run -a ./run.sh)
set -e
cd "$(dirname "$0")"
dotnet build AKTAR/src/AKTAR.vbproj -nologo -v q
OUT=$PWD/AKTAR/src/bin/Debug/net48
source stubs/ortam.sh "$OUT"
cd "$OUT"
for ad in DATA CONFIG; do [ -f $ad.mdb ] || sqlite3 $ad.mdb < $ad.sql; done
exec mono AKTAR.exe
