# Sourced by test.sh and run.sh with the program's output folder: sets up what the stand-ins need
# (DESIGN.md): Turkish formats, backslash paths, stubs/bin on PATH (excel.exe, explorer), the
# report/picture folders, the local SMTP server that stands in for the mail server (port 2525),
# and CUPS with its PDF queue standing in for the printer (print preview needs one under Mono).
OUT=$1
export LANG=tr_TR.UTF-8 MONO_IOMAP=all
export PATH="$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)/bin:$PATH"
mkdir -p "$OUT/RAPOR" "$OUT/RESIM" "$OUT/posta/tmp" "$OUT/posta/new" "$OUT/posta/cur"
# The program's install folder on drive C:, named in full by some exports: under Mono a drive-letter
# path lies under the working directory, so that folder leads back to the output folder.
for d in C: c:; do mkdir -p "$OUT/$d"; [ -e "$OUT/$d/MIBELIO" ] || ln -s .. "$OUT/$d/MIBELIO"; done
# One mail server, saving into this output folder. The one that this checkout's earlier start or
# test run started (its id kept in posta.pid in that output folder) is ended first; servers that
# other runs on this machine started are left alone.
for p in "$(dirname "${BASH_SOURCE[0]}")"/../AKTAR/*/bin/Debug/net48/posta.pid; do
  eski=$(cat "$p" 2>/dev/null || true)
  [ -n "$eski" ] && ps -p "$eski" -o args= | grep -q aiosmtpd && kill "$eski" && sleep 1
done
/usr/bin/python3 -m aiosmtpd -n -l localhost:2525 -c aiosmtpd.handlers.Mailbox "$OUT/posta" >/dev/null 2>&1 &
echo $! > "$OUT/posta.pid"
sleep 1
if command -v cupsd >/dev/null; then
  pgrep -x cupsd >/dev/null || cupsd || true
  lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -E -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd || true
fi
