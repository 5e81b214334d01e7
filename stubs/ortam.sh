# Sourced by test.sh and run.sh with the program's output folder: sets up what the stand-ins need
# (DESIGN.md): Turkish formats, backslash paths, stubs/bin on PATH (excel.exe, explorer), the
# report/picture folders, and the local SMTP server that stands in for the mail server (port 2525).
OUT=$1
export LANG=tr_TR.UTF-8 MONO_IOMAP=all
export PATH="$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)/bin:$PATH"
mkdir -p "$OUT/RAPOR" "$OUT/RESIM" "$OUT/posta"
# The program's install folder C:\MIBELIO, named in full by some exports: under Mono a drive-letter
# path lies under the working directory, so C:\MIBELIO and c:\MIBELIO lead back to the output folder.
for d in C: c:; do mkdir -p "$OUT/$d"; [ -e "$OUT/$d/MIBELIO" ] || ln -s .. "$OUT/$d/MIBELIO"; done
if ! (echo > /dev/tcp/127.0.0.1/2525) 2>/dev/null; then
  /usr/bin/python3 -m aiosmtpd -n -l localhost:2525 -c aiosmtpd.handlers.Mailbox "$OUT/posta" >/dev/null 2>&1 &
  sleep 1
fi
