#!/bin/bash
# Builds everything and runs all tests: ./test.sh
# Prints the runner's result as "N passed, N failed"; exits non-zero when the build or a test fails.
set -e
cd "$(dirname "$0")"
ROOT=$PWD
dotnet build DEVIR/src/DEVIR.vbproj -nologo -v q
dotnet build AKTAR/tests/AKTAR.Tests.vbproj -nologo -v q
OUT=$ROOT/AKTAR/tests/bin/Debug/net48
source stubs/ortam.sh "$OUT"
# The runner sits beside the tests and runs them in its own AppDomain, so that the program finds
# its folder (My.Application.Info.DirectoryPath) and no domain unload waits on the forms.
cp -n "${NUGET_PACKAGES:-$HOME/.nuget/packages}"/xunit.runner.console/2.9.3/tools/net48/* "$OUT/"
set +e
# Mono may hang in its shutdown after the summary: the run is bounded. A crash there (libgdiplus
# freeing fonts) may leave a copy of the runner behind, holding the output open: the log is
# written to a file, and that copy is ended.
# The same crash may also stop a run before its summary (the finalizer freeing a font while a form
# draws): such a run, with no summary, is run again, three runs at most.
# Mono's crash report may itself hang after such a crash, and the shutdown after the summary may
# hang: once either is in the log, the run is given a few seconds and then ended.
for deneme in 1 2 3; do
  timeout -k 10 900 xvfb-run -a mono "$OUT/xunit.console.exe" "$OUT/AKTAR.Tests.dll" -noshadow -noappdomain "$@" > "$OUT/test.log" 2>&1 &
  kosu=$!
  while kill -0 $kosu 2>/dev/null; do
    if grep -aqE "Native Crash Reporting|Total: [0-9]+, Errors" "$OUT/test.log"; then
      sleep 10
      pkill -9 -f "$OUT/xunit.console.exe"
    fi
    sleep 2
  done
  pkill -9 -f "$OUT/xunit.console.exe"
  grep -aqE "Total: [0-9]+, Errors" "$OUT/test.log" && break
done
cat "$OUT/test.log"
set -e
ozet=$(grep -aE "Total: [0-9]+, Errors: [0-9]+, Failed: [0-9]+" "$OUT/test.log" | tail -1)
toplam=$(echo "$ozet" | sed -E 's/.*Total: ([0-9]+).*/\1/')
hata=$(echo "$ozet" | sed -E 's/.*Errors: ([0-9]+).*/\1/')
basarisiz=$(echo "$ozet" | sed -E 's/.*Failed: ([0-9]+).*/\1/')
atlanan=$(echo "$ozet" | sed -E 's/.*Skipped: ([0-9]+).*/\1/')
[ -n "$ozet" ] || { echo "0 passed, 1 failed"; exit 1; }
echo "$((toplam - basarisiz - atlanan)) passed, $((basarisiz + hata)) failed"
[ "$basarisiz" = 0 ] && [ "$hata" = 0 ]
