#!/usr/bin/env bash
# Builds the three programs and the stand-ins, starts what the tests need (an Xvfb display when there
# is no DISPLAY, CUPS with its PDF printer, the SQL Server stand-in on a port of its own with a fresh
# data folder) and runs all tests.
set -eu
cd "$(dirname "$0")"
export MONO_IOMAP=all LANG=fi_FI.UTF-8
dotnet build Korjaamo.slnx

work=$(mktemp -d)
pids=()
cleanup() { for p in "${pids[@]}"; do kill "$p" 2>/dev/null && wait "$p" 2>/dev/null; done; rm -rf "$work"; }
trap cleanup EXIT

if [ -z "${DISPLAY:-}" ]; then
  Xvfb :78 -screen 0 1280x1024x24 >/dev/null 2>&1 & pids+=($!)
  export DISPLAY=:78
fi

# Printing: CUPS, with Debian's PDF printer (cups-pdf, writing to ~/PDF) as the default printer.
if ! LC_ALL=C lpstat -r 2>/dev/null | grep -q "is running"; then
  cupsd -f & pids+=($!)
  for _ in $(seq 50); do LC_ALL=C lpstat -r 2>/dev/null | grep -q "is running" && break; sleep 0.2; done
fi
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -E -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd 2>/dev/null
lpadmin -d PDF

export VALRAZO_TEST_SQL_PORT=${VALRAZO_TEST_SQL_PORT:-14331}
dotnet bin/stubs/SqlServer/SqlServer.dll --port "$VALRAZO_TEST_SQL_PORT" --data "$work/sql" >"$work/sql.log" 2>&1 & pids+=($!)
for _ in $(seq 50); do (exec 3<>"/dev/tcp/127.0.0.1/$VALRAZO_TEST_SQL_PORT") 2>/dev/null && break; sleep 0.2; done

dotnet test Korjaamo.slnx --no-build
